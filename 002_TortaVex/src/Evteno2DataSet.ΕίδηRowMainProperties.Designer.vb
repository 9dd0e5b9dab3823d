Option Strict Off
Option Explicit On

Partial Public Class Evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΕίδηRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδη As ΕίδηDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕναλλακτικόςΚωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕναλλακτικόςΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕναλλακτικόςΚωδικός' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕναλλακτικόςΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚατηγορίαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΚατηγορίαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαGUID' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΚατηγορίαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμήΠώλησηςΧ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΤιμήΠώλησηςΧColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμήΠώλησηςΧ' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΤιμήΠώλησηςΧColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμήΠώλησηςΛ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΤιμήΠώλησηςΛColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμήΠώλησηςΛ' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΤιμήΠώλησηςΛColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ανενεργό() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΑνενεργόColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ανενεργό' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΑνενεργόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜονάδαΜέτρησηςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΜονάδαΜέτρησηςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜονάδαΜέτρησηςGUID' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΜονάδαΜέτρησηςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚλάσηΦΠΑGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΚλάσηΦΠΑGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚλάσηΦΠΑGUID' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΚλάσηΦΠΑGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Σχόλιο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΣχόλιοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σχόλιο' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΣχόλιοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμήΑγοράςΧρήστη() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΤιμήΑγοράςΧρήστηColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμήΑγοράςΧρήστη' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΤιμήΑγοράςΧρήστηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Μαρκάπ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΜαρκάπColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Μαρκάπ' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΜαρκάπColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΧρωματολόγιοGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΧρωματολόγιοGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΧρωματολόγιοGUID' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΧρωματολόγιοGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΜεγεθολόγιοGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΜεγεθολόγιοGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΜεγεθολόγιοGUID' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΜεγεθολόγιοGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕχειΧρώμαΜέγεθος() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕχειΧρώμαΜέγεθοςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕχειΧρώμαΜέγεθος' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕχειΧρώμαΜέγεθοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΟμάδαΔέντρουGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΟμάδαΔέντρουGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟμάδαΔέντρουGUID' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΟμάδαΔέντρουGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΛογιστικήΟμάδαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΛογιστικήΟμάδαGUID' in table 'Είδη' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίδηΤμήμαΤαμειακήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕίδηΤμήμαΤαμειακήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδηΤμήμαΤαμειακήςGUID' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕίδηΤμήμαΤαμειακήςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΈχειΠαρτίδες() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΈχειΠαρτίδεςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΈχειΠαρτίδες' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΈχειΠαρτίδεςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕλάχιστηΠοσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕλάχιστηΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλάχιστηΠοσότητα' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕλάχιστηΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕπιθυμητήΠοσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕπιθυμητήΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπιθυμητήΠοσότητα' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕπιθυμητήΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Υπόλοιπο() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΥπόλοιποColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Υπόλοιπο' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΥπόλοιποColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Φωτογραφία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΦωτογραφίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Φωτογραφία' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΦωτογραφίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συντηθέμενο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΣυντηθέμενοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συντηθέμενο' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΣυντηθέμενοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Θέση() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΘέσηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Θέση' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΘέσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑλληΠεριγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΑλληΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑλληΠεριγραφή' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΑλληΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΈχειΚρατήσεις() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΈχειΚρατήσειςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΈχειΚρατήσεις' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΈχειΚρατήσειςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΚρατήσεων() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΠοσοστόΚρατήσεωνColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσοστόΚρατήσεων' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΠοσοστόΚρατήσεωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΜεταβολής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΗμερομηνίαΜεταβολήςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΜεταβολής' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΗμερομηνίαΜεταβολήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΟμάδα1() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΟμάδα1Column),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΟμάδα1' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΟμάδα1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΟμάδα2() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΟμάδα2Column),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΟμάδα2' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΟμάδα2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΟμάδα3() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΟμάδα3Column),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΟμάδα3' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΟμάδα3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΟμάδα4() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΟμάδα4Column),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΟμάδα4' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΟμάδα4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
