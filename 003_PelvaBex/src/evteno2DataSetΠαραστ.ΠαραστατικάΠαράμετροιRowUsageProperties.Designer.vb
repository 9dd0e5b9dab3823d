Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάΠαράμετροιRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑναλώσειςSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑναλώσειςSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑναλώσειςSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑναλώσειςSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔαπάνεςSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΔαπάνεςSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔαπάνεςSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΔαπάνεςSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚΕΠΥΟ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚΕΠΥΟColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚΕΠΥΟ' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚΕΠΥΟColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Παραστατικό2GUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Παραστατικό2GUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραστατικό2GUID' in table 'ΠαραστατικάΠαράμετροι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Παραστατικό2GUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΓιαΦορτωτικές() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικέςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΓιαΦορτωτικές' in table 'ΠαραστατικάΠαράμετροι' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικέςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις' in table 'ΠαραστατικάΠαρ"& _ 
                            "άμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΓιαΣυνεργείοΑυτοκινήτων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΓιαΣυνεργείοΑυτοκινήτων' in table 'ΠαραστατικάΠαράμε"& _ 
                            "τροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αυτοκίνητο() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτοκίνητοColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αυτοκίνητο' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτοκίνητοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΓιαΗμερολόγιοΜεταφοράς() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΓιαΗμερολόγιοΜεταφοράς' in table 'ΠαραστατικάΠαράμετ"& _ 
                            "ροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής' in table 'ΠαραστατικάΠα"& _ 
                            "ράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑφοράΕκπτωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑφοράΕκπτωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑφοράΕκπτωση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑφοράΕκπτωσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣεΠαραστατικόΕσωτερικήςΔιακίνησης() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεΠαραστατικόΕσωτερικήςΔιακίνησης' in table 'ΠαραστατικάΠαρ"& _ 
                            "άμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυνδεδεμένοςΚωδΠαραστGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνδεδεμένοςΚωδΠαραστGUID' in table 'ΠαραστατικάΠαράμετροι'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριορισμόςΕιδώνΛογΟμάδων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριορισμόςΕιδώνΛογΟμάδων' in table 'ΠαραστατικάΠαράμετροι' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚατηγορίαΣυναλλασσομένων() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένωνColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαΣυναλλασσομένων' in table 'ΠαραστατικάΠαράμετροι' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει' in table 'ΠαραστατικάΠαρ"& _ 
                            "άμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο1' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο2' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο3() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο3' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο4() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο4' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο5() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο5' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔημιουργείΕξόφληση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφλησηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔημιουργείΕξόφληση' in table 'ΠαραστατικάΠαράμετροι' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφλησηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΓΓΠΣΚωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΚωδικός' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΓΓΠΣΣειράΘεώρησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΣειράΘεώρησης' in table 'ΠαραστατικάΠαράμετροι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΠαραστατικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΠαραστατικού' in table 'ΠαραστατικάΠαράμετροι' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντελεστήςΕσόδωνΕξόδων() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυντελεστήςΕσόδωνΕξόδων' in table 'ΠαραστατικάΠαράμετροι' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΓιαΠαραλαβήΑπόInternet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓιαΠαραλαβήΑπόInternet' in table 'ΠαραστατικάΠαράμετροι' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού' in table 'ΠαραστατικάΠαρά"& _ 
                            "μετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής' in table 'ΠαραστατικάΠα"& _ 
                            "ράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
