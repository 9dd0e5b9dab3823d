Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συναλ1ΑποστολέαςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ1ΑποστολέαςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συναλ2ΕντολέαςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ2ΕντολέαςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συναλ3ΠαραλήπτηςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ3ΠαραλήπτηςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συναλ1ΑποστολέαςΧρέωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςΧρέωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ1ΑποστολέαςΧρέωση' in table 'Παραστατικά' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςΧρέωσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συναλ2ΕντολέαςΧρέωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςΧρέωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ2ΕντολέαςΧρέωση' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςΧρέωσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συναλ3ΠαραλήπτηςΧρέωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςΧρέωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ3ΠαραλήπτηςΧρέωση' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςΧρέωσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Flag2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Flag2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flag2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Flag2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αξία1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αξία1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αξία1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αξία1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑυτοκίνητοΣυναλλGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑυτοκίνητοΣυναλλGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτοκίνητοΣυναλλGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑυτοκίνητοΣυναλλGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Σχετικά() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣχετικάColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σχετικά' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣχετικάColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑριθμητήςΗμερολογίουGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμητήςΗμερολογίουGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑριθμητήςΗμερολογίουGUID' in table 'Παραστατικά' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμητήςΗμερολογίουGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑριθμόςΗμερολογίου() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμόςΗμερολογίουColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑριθμόςΗμερολογίου' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμόςΗμερολογίουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστατικόΗμερολογίου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠαραστατικόΗμερολογίουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικόΗμερολογίου' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠαραστατικόΗμερολογίουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΗμερολογίου() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΗμερολογίουColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΗμερολογίου' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΗμερολογίουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property flag3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.flag3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'flag3' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.flag3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuidForUpdate() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.GuidForUpdateColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuidForUpdate' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.GuidForUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.LastUpdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντΧρεώσηςΣυναλ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυντΧρεώσηςΣυναλColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυντΧρεώσηςΣυναλ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυντΧρεώσηςΣυναλColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντΠίστωσηςΣυναλ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυντΠίστωσηςΣυναλColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυντΠίστωσηςΣυναλ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυντΠίστωσηςΣυναλColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνδεδεμένοΠαραστGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυνδεδεμένοΠαραστGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνδεδεμένοΠαραστGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυνδεδεμένοΠαραστGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συναλ4ΤελικόςΑγοραστήςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ4ΤελικόςΑγοραστήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ4ΤελικόςΑγοραστήςGUID' in table 'Παραστατικά' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ4ΤελικόςΑγοραστήςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Κείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Κείμενο1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Κείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Κείμενο2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο3() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Κείμενο3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο3' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Κείμενο3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο4() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Κείμενο4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο4' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Κείμενο4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Ημερομηνία1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Ημερομηνία1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Ημερομηνία2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Ημερομηνία2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Ημερομηνία3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία3' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Ημερομηνία3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Ημερομηνία4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία4' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Ημερομηνία4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αριθμός1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αριθμός1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αριθμός2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αριθμός2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός3() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αριθμός3Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός3' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αριθμός3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός4() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αριθμός4Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός4' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αριθμός4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
