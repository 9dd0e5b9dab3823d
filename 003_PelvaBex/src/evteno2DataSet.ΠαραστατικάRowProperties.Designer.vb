Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάRow
        Inherits Global.System.Data.DataRow
        
        Private tableΠαραστατικά As ΠαραστατικάDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Παραστατικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠαραστατικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραστατικό' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠαραστατικόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςΠαραστατικούGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚωδικόςΠαραστατικούGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΠαραστατικούGUID' in table 'Παραστατικά' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚωδικόςΠαραστατικούGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Εκτυπωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕκτυπωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτυπωμένο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕκτυπωμένοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κλειδωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚλειδωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κλειδωμένο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚλειδωμένοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμημένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμημένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμημένο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμημένοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚατηγορίαΦΠΑGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚατηγορίαΦΠΑGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαΦΠΑGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚατηγορίαΦΠΑGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤρόποςΠληρωμήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΤρόποςΠληρωμήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΤρόποςΠληρωμήςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣκοπόςΔιακίνησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣκοπόςΔιακίνησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣκοπόςΔιακίνησης' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣκοπόςΔιακίνησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΕξόφλησης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΕξόφλησηςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕξόφλησης' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΕξόφλησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣχετικήΕίσπραξηΠληρωμήΠαρGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣχετικήΕίσπραξηΠληρωμήΠαρGUID' in table 'Παραστατικά' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣεΕκκρεμότητα() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣεΕκκρεμότηταColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεΕκκρεμότητα' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣεΕκκρεμότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠροσΜετασχ() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠροσΜετασχColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠροσΜετασχ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠροσΜετασχColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίναιΑκυρωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕίναιΑκυρωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίναιΑκυρωμένο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕίναιΑκυρωμένοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑριθμόςΑκυρωτικού() As Long
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμόςΑκυρωτικούColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑριθμόςΑκυρωτικού' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμόςΑκυρωτικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΑκυρωτικού() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΑκυρωτικούColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΑκυρωτικού' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΑκυρωτικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑκυρωτικόΠαραστατικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑκυρωτικόΠαραστατικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑκυρωτικόΠαραστατικό' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑκυρωτικόΠαραστατικόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑξίαΚίνησηςΕιδών() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΕιδώνColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑξίαΚίνησηςΕιδών' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΕιδώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑξίαΚίνησηςΧρηματ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΧρηματColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑξίαΚίνησηςΧρηματ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΧρηματColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΠΧ_GUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑΠΧ_GUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΠΧ_GUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑΠΧ_GUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠωλητήςID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠωλητήςIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠωλητήςID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠωλητήςIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΩραΑποστολής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΩραΑποστολήςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΩραΑποστολής' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΩραΑποστολήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑυτοκίνητοID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑυτοκίνητοIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτοκίνητοID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑυτοκίνητοIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδικόΚείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδικόΚείμενο1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδικόΚείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδικόΚείμενο2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αιτιολογία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑιτιολογίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αιτιολογία' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑιτιολογίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚαθαρήΑξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚαθαρήΑξίαColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚαθαρήΑξία' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚαθαρήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑξίαΦΠΑ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑξίαΦΠΑColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑξίαΦΠΑ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑξίαΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κρατήσεις() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚρατήσειςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κρατήσεις' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚρατήσειςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πληρωτέο() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠληρωτέοColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πληρωτέο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠληρωτέοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚρατήσειςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚρατήσειςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚρατήσειςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚρατήσειςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Flag1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Flag1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flag1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Flag1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣΝGuid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣΝGuidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣΝGuid' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣΝGuidColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
