Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΚίνησηRow
        Inherits Global.System.Data.DataRow
        
        Private tableΚίνηση As ΚίνησηDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑιτιολογίαNull()
            Me(Me.tableΚίνηση.ΑιτιολογίαColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΔιεύθυνσηΠαράδοσηςNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.ΔιεύθυνσηΠαράδοσηςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΔιεύθυνσηΠαράδοσηςNull()
            Me(Me.tableΚίνηση.ΔιεύθυνσηΠαράδοσηςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΣυναλλασσόμενοιQueriesRow
        Inherits Global.System.Data.DataRow
        
        Private tableΣυναλλασσόμενοιQueries As ΣυναλλασσόμενοιQueriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλλασσόμενοιQueries = CType(Me.Table,ΣυναλλασσόμενοιQueriesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πόλη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΠόληColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πόλη' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΠόληColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚατηγορίαΦΠΑGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΚατηγορίαΦΠΑGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαΦΠΑGUID' in table 'ΣυναλλασσόμενοιQueries' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΚατηγορίαΦΠΑGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΦΜ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΑΦΜColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΦΜ' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΑΦΜColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤΚ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΤΚColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤΚ' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΤΚColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ανενεργός() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΑνενεργόςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ανενεργός' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΑνενεργόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔΟΥGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΔΟΥGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔΟΥGUID' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΔΟΥGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Επωνυμία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΕπωνυμίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επωνυμία' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΕπωνυμίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚατηγορίαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΚατηγορίαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαGUID' in table 'ΣυναλλασσόμενοιQueries' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΚατηγορίαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WebSite() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.WebSiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WebSite' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.WebSiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Τηλέφωνα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΤηλέφωναColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τηλέφωνα' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΤηλέφωναColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Τηλέφωνο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΤηλέφωνοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τηλέφωνο' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΤηλέφωνοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕναλΚωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΕναλΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕναλΚωδικός' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΕναλΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Διεύθυνση() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΔιεύθυνσηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Διεύθυνση' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΔιεύθυνσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Σχόλια() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΣχόλιαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σχόλια' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΣχόλιαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤρόποςΠληρωμήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΤρόποςΠληρωμήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςGUID' in table 'ΣυναλλασσόμενοιQueries' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΤρόποςΠληρωμήςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Επάγγελμα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΕπάγγελμαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επάγγελμα' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΕπάγγελμαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔΟΥ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΔΟΥColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔΟΥ' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΔΟΥColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Υπόλοιπο() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΥπόλοιποColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Υπόλοιπο' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΥπόλοιποColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠωλητήςID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΠωλητήςIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠωλητήςID' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΠωλητήςIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ποσοστό() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΠοσοστόColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσοστό' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΠοσοστόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΛογαριασμόςΓενΛογΩςΠελάτης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΛογαριασμόςΓενΛογΩςΠελάτηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΓενΛογΩςΠελάτης' in table 'ΣυναλλασσόμενοιQuer"& _ 
                            "ies' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΛογαριασμόςΓενΛογΩςΠελάτηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΛογαριασμόςΓενΛογΩςΠρομηθευτής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΓενΛογΩςΠρομηθευτής' in table 'ΣυναλλασσόμενοιQ"& _ 
                            "ueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΜεταβολής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΗμερομηνίαΜεταβολήςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΜεταβολής' in table 'ΣυναλλασσόμενοιQueries' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΗμερομηνίαΜεταβολήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμοκατάλογοςΠωλGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΤιμοκατάλογοςΠωλGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμοκατάλογοςΠωλGUID' in table 'ΣυναλλασσόμενοιQueries' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΤιμοκατάλογοςΠωλGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμοκατάλογοςΑγοGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΤιμοκατάλογοςΑγοGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμοκατάλογοςΑγοGUID' in table 'ΣυναλλασσόμενοιQueries' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΤιμοκατάλογοςΑγοGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕξαιρείταιΚΕΠΥΟ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΕξαιρείταιΚΕΠΥΟColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕξαιρείταιΚΕΠΥΟ' in table 'ΣυναλλασσόμενοιQueries' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΕξαιρείταιΚΕΠΥΟColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚινητόΤηλ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΚινητόΤηλColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚινητόΤηλ' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΚινητόΤηλColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
