Partial Public Class Evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΕίδηRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΟμάδα5() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΟμάδα5Column),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΟμάδα5' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΟμάδα5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΟμάδα6() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕιδώνΟμάδα6Column),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΟμάδα6' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕιδώνΟμάδα6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.LastUpdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤελευταίαΤιμήΚτήσης() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΤελευταίαΤιμήΚτήσηςColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤελευταίαΤιμήΚτήσης' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΤελευταίαΤιμήΚτήσηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Εγγυοδοσία() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕγγυοδοσίαColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εγγυοδοσία' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕγγυοδοσίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MarkUpShop() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.MarkUpShopColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MarkUpShop' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.MarkUpShopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔημοσίευσηShop() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΔημοσίευσηShopColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔημοσίευσηShop' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΔημοσίευσηShopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμήΧShop() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΤιμήΧShopColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμήΧShop' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΤιμήΧShopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Βάρος() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΒάροςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Βάρος' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΒάροςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Μήκος() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΜήκοςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Μήκος' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΜήκοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πλάτος() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΠλάτοςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πλάτος' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΠλάτοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Υψος() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΥψοςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Υψος' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΥψοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜεγάληΠεριγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΜεγάληΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜεγάληΠεριγραφή' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΜεγάληΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Real1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Real1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Real1' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Real1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Real2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Real2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Real2' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Real2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Real3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Real3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Real3' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Real3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Real4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Real4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Real4' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Real4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bit1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.bit1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bit1' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.bit1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bit2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.bit2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bit2' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.bit2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bit3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.bit3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bit3' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.bit3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bit4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.bit4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bit4' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.bit4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΕνημέρωσης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΗμερομηνίαΕνημέρωσηςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕνημέρωσης' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΗμερομηνίαΕνημέρωσηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνδεδεμένοςΛογαριασμός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΣυνδεδεμένοςΛογαριασμόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνδεδεμένοςΛογαριασμός' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΣυνδεδεμένοςΛογαριασμόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίναιΕγγυοδοσία() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΕίναιΕγγυοδοσίαColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίναιΕγγυοδοσία' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΕίναιΕγγυοδοσίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνδεδεμένοςΛογαριασμόςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΣυνδεδεμένοςΛογαριασμόςGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνδεδεμένοςΛογαριασμόςGUID' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΣυνδεδεμένοςΛογαριασμόςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΞενη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΠεριγραφήΞενηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΞενη' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΠεριγραφήΞενηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Integer1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Integer1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Integer1' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Integer1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Integer2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Integer2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Integer2' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Integer2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Integer3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Integer3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Integer3' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Integer3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Integer4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Integer4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Integer4' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Integer4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AA() As Integer
            Get
                Return CType(Me(Me.tableΕίδη.AAColumn),Integer)
            End Get
            Set
                Me(Me.tableΕίδη.AAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο1' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο2' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο3() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο3' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο4() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο4' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςSearchAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΚωδικόςSearchAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςSearchAny' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΚωδικόςSearchAnyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήSearchAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΠεριγραφήSearchAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήSearchAny' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΠεριγραφήSearchAnyColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
