Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΠαραστατικάΠαράμετροιΕπιρεάζουν As ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΑγορώνΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπ"& _ 
                            "ιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαρ"& _ 
                            "άμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΑγορώνΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπ"& _ 
                            "ιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών' in table 'ΠαραστατικάΠαρά"& _ 
                            "μετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζο"& _ 
                            "υν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΚαθαρήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΠίστωσηΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠίστωσηΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεά"& _ 
                            "ζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΠίστωσηΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠίστωσηΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπ"& _ 
                            "ιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροι"& _ 
                            "Επιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠα"& _ 
                            "ράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΠωλήσεωνΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕ"& _ 
                            "πιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών' in table 'ΠαραστατικάΠαρά"& _ 
                            "μετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΧρέωσηΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΧρέωσηΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεά"& _ 
                            "ζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποθήκηςΧρέωσηΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΧρέωσηΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπι"& _ 
                            "ρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΑγορώνΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΑγορώνΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπ"& _ 
                            "ιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαρ"& _ 
                            "άμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΑγορώνΤελικήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΑγορώνΤελικήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπι"& _ 
                            "ρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαρά"& _ 
                            "μετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΠίστωση() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωσηColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠίστωση' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΠωλήσεωνΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠωλήσεωνΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροι"& _ 
                            "Επιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠα"& _ 
                            "ράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΠωλήσεωνΤελικήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠωλήσεωνΤελικήΑξία' in table 'ΠαραστατικάΠαράμετροιΕ"& _ 
                            "πιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠα"& _ 
                            "ράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΧρέωση() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωσηColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΧρέωση' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΛοιπέςΠιστώσεις() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΠιστώσειςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΛοιπέςΠιστώσεις' in table 'ΠαραστατικάΠαράμετροιΕπ"& _ 
                            "ιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΠιστώσειςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλλασΛοιπέςΧρεώσεις() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΧρεώσειςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΛοιπέςΧρεώσεις' in table 'ΠαραστατικάΠαράμετροιΕπι"& _ 
                            "ρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΧρεώσειςColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
