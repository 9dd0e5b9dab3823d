Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΣυναλλασσόμενοιRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός2' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός3' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός4' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός5' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο1' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο2' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο3() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο3' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο4() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο4' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο5() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο5' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας1' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας2' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας3() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας3' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας4() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας4' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας5() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας5' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία1' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία2' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία3' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία4' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία5Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία5' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός6' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός7' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός8' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός9' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός10' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο6() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο6' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο7() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο7' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο8() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο8' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο9() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο9' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο10() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Κείμενο10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο10' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Κείμενο10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας6() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας6' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας7() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας7' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας8() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας8' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας9() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας9' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πίνακας10() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Πίνακας10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίνακας10' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Πίνακας10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία6() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία6Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία6' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία6Column) = value
            End Set
        End Property
        
    End Class
    
End Class
