Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΣυναλλασσόμενοιRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία7() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία7Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία7' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία8() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία8Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία8' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία9() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία9Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία9' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία10() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία10Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία10' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚεντρικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΚεντρικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚεντρικόGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΚεντρικόGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΑνοίγματος() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΗμερομηνίαΑνοίγματοςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΑνοίγματος' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΗμερομηνίαΑνοίγματοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΓΓΠΣΑριθμόςΦοροκάρτας() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΓΓΠΣΑριθμόςΦοροκάρταςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΑριθμόςΦοροκάρτας' in table 'Συναλλασσόμενοι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΓΓΠΣΑριθμόςΦοροκάρταςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚλειδίΕπικοινωνίαςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΚλειδίΕπικοινωνίαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚλειδίΕπικοινωνίαςGUID' in table 'Συναλλασσόμενοι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΚλειδίΕπικοινωνίαςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Χώρα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΧώραColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Χώρα' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΧώραColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις' in table 'Συναλλασσόμενοι'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλΟμάδαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλΟμάδαGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΟμάδαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλΚατηγορίαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΚατηγορίαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλΚατηγορίαGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΚατηγορίαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλΥποκατηγορίαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΥποκατηγορίαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλΥποκατηγορίαGUID' in table 'Συναλλασσόμενοι' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΥποκατηγορίαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.LastUpdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός11' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός12' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός13' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός14' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός15() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός15Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός15' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός16() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός16Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός16' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός17' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός18() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός18Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός18' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός19() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός19Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός19' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕχειΚάρταΜέλους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕχειΚάρταΜέλουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕχειΚάρταΜέλους' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕχειΚάρταΜέλουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςSearchAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΚωδικόςSearchAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςSearchAny' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΚωδικόςSearchAnyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕπωνυμίαSearchAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαSearchAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπωνυμίαSearchAny' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαSearchAnyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜόνοΓιαΔιακίνησηΕιδών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΜόνοΓιαΔιακίνησηΕιδώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜόνοΓιαΔιακίνησηΕιδών' in table 'Συναλλασσόμενοι' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΜόνοΓιαΔιακίνησηΕιδώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜόνοΤαΕίδηΤουΤιμοκαταλόγου() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜόνοΤαΕίδηΤουΤιμοκαταλόγου' in table 'Συναλλασσόμενοι' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Υπεύθυνος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΥπεύθυνοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Υπεύθυνος' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΥπεύθυνοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίδηΦασόνΕπικGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕίδηΦασόνΕπικGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδηΦασόνΕπικGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕίδηΦασόνΕπικGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΛογιστικήΟμάδαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΛογιστικήΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογιστικήΟμάδαGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΛογιστικήΟμάδαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ίδιώτης() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΊδιώτηςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ίδιώτης' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΊδιώτηςColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
