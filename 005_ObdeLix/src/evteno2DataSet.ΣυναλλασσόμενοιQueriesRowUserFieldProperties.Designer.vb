Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΣυναλλασσόμενοιQueriesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο8() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο8' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο9() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο9' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο10() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο10' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας6() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας6' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας7() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας7' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας8() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας8' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας9() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας9' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας10() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας10' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία6() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία6Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία6' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία7() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία7Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία7' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία8() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία8Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία8' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία9() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία9Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία9' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία10() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία10Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία10' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚεντρικόGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΚεντρικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚεντρικόGUID' in table 'ΣυναλλασσόμενοιQueries' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΚεντρικόGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΑνοίγματος() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΗμερομηνίαΑνοίγματοςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΑνοίγματος' in table 'ΣυναλλασσόμενοιQueries' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΗμερομηνίαΑνοίγματοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΓΓΠΣΑριθμόςΦοροκάρτας() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΓΓΠΣΑριθμόςΦοροκάρταςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΑριθμόςΦοροκάρτας' in table 'ΣυναλλασσόμενοιQueries"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΓΓΠΣΑριθμόςΦοροκάρταςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚλειδίΕπικοινωνίαςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΚλειδίΕπικοινωνίαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚλειδίΕπικοινωνίαςGUID' in table 'ΣυναλλασσόμενοιQueries"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΚλειδίΕπικοινωνίαςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Χώρα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΧώραColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Χώρα' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΧώραColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις' in table 'Συναλλασσόμεν"& _ 
                            "οιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλΟμάδαGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλΟμάδαGUID' in table 'ΣυναλλασσόμενοιQueries' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΟμάδαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλΚατηγορίαGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΚατηγορίαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλΚατηγορίαGUID' in table 'ΣυναλλασσόμενοιQueries' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΚατηγορίαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλΥποκατηγορίαGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΥποκατηγορίαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλΥποκατηγορίαGUID' in table 'ΣυναλλασσόμενοιQueries"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΥποκατηγορίαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.LastUpdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός11' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός12' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός13' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός14' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός15() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός15Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός15' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός16() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός16Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός16' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός17' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός18() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός18Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός18' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός19() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός19Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός19' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός19Column) = value
            End Set
        End Property
        
    End Class
    
End Class
