Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΚινήσειςΕιδώνRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ακυρωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑκυρωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ακυρωμένο' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑκυρωμένοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Κείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο1' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Κείμενο1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Κείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο2' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Κείμενο2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο3() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Κείμενο3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο3' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Κείμενο3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο4() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Κείμενο4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο4' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Κείμενο4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Ημερομηνία1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία1' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Ημερομηνία1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Ημερομηνία2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία2' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Ημερομηνία2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Ημερομηνία3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία3' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Ημερομηνία3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Ημερομηνία4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία4' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Ημερομηνία4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Αριθμός1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός1' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Αριθμός1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Αριθμός2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός2' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Αριθμός2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Αριθμός3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός3' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Αριθμός3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Αριθμός4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός4' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Αριθμός4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςΕίδους() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΚωδικόςΕίδουςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΕίδους' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΚωδικόςΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.CEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CE' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.CEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ελεγχος() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕλεγχοςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ελεγχος' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕλεγχοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕργουGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕργουGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕργουGUID' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕργουGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνΚαθαρόΒάρος() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνΚαθαρόΒάρος' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνΜικτόΒάρος() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυνΜικτόΒάροςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνΜικτόΒάρος' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυνΜικτόΒάροςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κόλα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΚόλαColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κόλα' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΚόλαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίδηΚλάσηΦΠΑ() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕίδηΚλάσηΦΠΑColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδηΚλάσηΦΠΑ' in table 'ΚινήσειςΕιδών' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕίδηΚλάσηΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Δώρο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΔώροColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Δώρο' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΔώροColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΕίδους() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠεριγραφήΕίδουςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΕίδους' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠεριγραφήΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΜονΜέτρησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠεριγραφήΜονΜέτρησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΜονΜέτρησης' in table 'ΚινήσειςΕιδών' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠεριγραφήΜονΜέτρησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑναλογίαΜονΜέτρησης() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑναλογίαΜονΜέτρησηςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑναλογίαΜονΜέτρησης' in table 'ΚινήσειςΕιδών' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑναλογίαΜονΜέτρησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνδεδεμένοςΛογαριασμός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυνδεδεμένοςΛογαριασμόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνδεδεμένοςΛογαριασμός' in table 'ΚινήσειςΕιδών' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυνδεδεμένοςΛογαριασμόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνΚαθαρόΒάροςΚιβωτίου() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςΚιβωτίουColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνΚαθαρόΒάροςΚιβωτίου' in table 'ΚινήσειςΕιδών' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςΚιβωτίουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνΜικτόΒάροςΚιβωτίου() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυνΜικτόΒάροςΚιβωτίουColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνΜικτόΒάροςΚιβωτίου' in table 'ΚινήσειςΕιδών' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυνΜικτόΒάροςΚιβωτίουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Σχόλια() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣχόλιαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σχόλια' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣχόλιαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντΠοσότΠαραγγΠωλ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυντΠοσότΠαραγγΠωλColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυντΠοσότΠαραγγΠωλ' in table 'ΚινήσειςΕιδών' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυντΠοσότΠαραγγΠωλColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντΠοσότΠαραγγΑγο() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυντΠοσότΠαραγγΑγοColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυντΠοσότΠαραγγΑγο' in table 'ΚινήσειςΕιδών' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυντΠοσότΠαραγγΑγοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Οξύτητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΟξύτηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Οξύτητα' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΟξύτηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστατικάRow() As ΠαραστατικάRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Παραστατικά_ΚινήσειςΕιδών")),ΠαραστατικάRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Παραστατικά_ΚινήσειςΕιδών"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠαραστατικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠαραστατικόGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠαραστατικόGUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΠαραστατικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
