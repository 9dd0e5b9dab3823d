Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AppParamsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕλεγχοςΥπολοίπουΣΝ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣΝColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΣΝ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣΝColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕλεγχοςΥπολοίπουΣυναλ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΣυναλ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα' in table 'AppParams' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού' in table 'AppParam"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού' in table 'AppParam"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού' in table 'AppParam"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού' in table 'AppParam"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού' in table 'AppParam"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔιαχωριστικόΛογαριασμώνΛογιστικής() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιαχωριστικόΛογαριασμώνΛογιστικής' in table 'AppParams' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ' in table 'AppParams' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑρθραΚαιΑπόΤαΑκυρωμένα() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΑρθραΚαιΑπόΤαΑκυρωμέναColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑρθραΚαιΑπόΤαΑκυρωμένα' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΑρθραΚαιΑπόΤαΑκυρωμέναColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΟχιΕλληνικάΣτονΚωδικόΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟχιΕλληνικάΣτονΚωδικόΕίδους' in table 'AppParams' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΤιμοκαταλόγων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΤιμοκαταλόγωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΤιμοκαταλόγων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΤιμοκαταλόγωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΚρατήσεων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΚρατήσεωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΚρατήσεων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΚρατήσεωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΜονΜέτρησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠεριγραφήΜονΜέτρησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΜονΜέτρησης' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠεριγραφήΜονΜέτρησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΑυτοκινήτων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΑυτοκινήτωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΑυτοκινήτων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΑυτοκινήτωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΣειριακών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΣειριακώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΣειριακών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΣειριακώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΠαρτίδων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΠαρτίδωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΠαρτίδων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΠαρτίδωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηWiFiΜετρήσεων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηWiFiΜετρήσεωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηWiFiΜετρήσεων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηWiFiΜετρήσεωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΕιδώνDropDown() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΕιδώνDropDownColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΕιδώνDropDown' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΕιδώνDropDownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους' in table '"& _ 
                            "AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους' in table 'AppParams' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους' in table '"& _ 
                            "AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους' in table 'AppParams' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους' in table 'AppParams' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμήΠόντου() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΤιμήΠόντουColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμήΠόντου' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΤιμήΠόντουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx' in table '"& _ 
                            "AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας' in table 'AppPara"& _ 
                            "ms' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς' in table 'AppParam"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx' in "& _ 
                            "table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
