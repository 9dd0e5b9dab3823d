Option Strict Off
Option Explicit On


Partial Public Class ΛισταΠαραστατικώνDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΛισταΠαραστατικωνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΛισταΠαραστατικων As ΛισταΠαραστατικωνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property παραστατικούGUID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΛισταΠαραστατικων.παραστατικούGUIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.παραστατικούGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΠαραστατικού() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΗμερομηνίαΠαραστατικούColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΠαραστατικού' in table 'ΛισταΠαραστατικων' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΗμερομηνίαΠαραστατικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Επωνυμία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΕπωνυμίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επωνυμία' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΕπωνυμίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Παραστατικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΠαραστατικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραστατικό' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΠαραστατικόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚαθαρήΑξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΚαθαρήΑξίαColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚαθαρήΑξία' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΚαθαρήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑξίαΦΠΑ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΑξίαΦΠΑColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑξίαΦΠΑ' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΑξίαΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤελικήΑξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΤελικήΑξίαColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤελικήΑξία' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΤελικήΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΠαραστατικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΠεριγραφήΠαραστατικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΠαραστατικού' in table 'ΛισταΠαραστατικων' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΠεριγραφήΠαραστατικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποτέλεσμαΑποστολής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΑποτέλεσμαΑποστολήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποτέλεσμαΑποστολής' in table 'ΛισταΠαραστατικων' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΑποτέλεσμαΑποστολήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.LastUpdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InvoiceUid() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.InvoiceUidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvoiceUid' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.InvoiceUidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InvoiceMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.InvoiceMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvoiceMark' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.InvoiceMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property postXML() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.postXMLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postXML' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.postXMLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property responseXML() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.responseXMLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'responseXML' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.responseXMLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property εντολή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.εντολήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'εντολή' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.εντολήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίναιΑκυρωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΕίναιΑκυρωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίναιΑκυρωμένο' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΕίναιΑκυρωμένοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cancellationMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.cancellationMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cancellationMark' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.cancellationMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property getXML() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.getXMLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'getXML' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.getXMLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property myDATALastMARK() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.myDATALastMARKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'myDATALastMARK' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.myDATALastMARKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property myDATACancellationMARK() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.myDATACancellationMARKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'myDATACancellationMARK' in table 'ΛισταΠαραστατικων' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.myDATACancellationMARKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property myDATAcancellationDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.myDATAcancellationDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'myDATAcancellationDate' in table 'ΛισταΠαραστατικων' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.myDATAcancellationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αιτιολογία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΑιτιολογίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αιτιολογία' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΑιτιολογίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Επάγγελμα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΕπάγγελμαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επάγγελμα' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΕπάγγελμαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΦΜ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛισταΠαραστατικων.ΑΦΜColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΦΜ' in table 'ΛισταΠαραστατικων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛισταΠαραστατικων.ΑΦΜColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΗμερομηνίαΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΗμερομηνίαΠαραστατικούColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΗμερομηνίαΠαραστατικούNull()
            Me(Me.tableΛισταΠαραστατικων.ΗμερομηνίαΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΕπωνυμίαNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΕπωνυμίαColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΕπωνυμίαNull()
            Me(Me.tableΛισταΠαραστατικων.ΕπωνυμίαColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠαραστατικόNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΠαραστατικόColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠαραστατικόNull()
            Me(Me.tableΛισταΠαραστατικων.ΠαραστατικόColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΚαθαρήΑξίαColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚαθαρήΑξίαNull()
            Me(Me.tableΛισταΠαραστατικων.ΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑξίαΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΑξίαΦΠΑColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑξίαΦΠΑNull()
            Me(Me.tableΛισταΠαραστατικων.ΑξίαΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΤελικήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΤελικήΑξίαColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΤελικήΑξίαNull()
            Me(Me.tableΛισταΠαραστατικων.ΤελικήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΠεριγραφήΠαραστατικούColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήΠαραστατικούNull()
            Me(Me.tableΛισταΠαραστατικων.ΠεριγραφήΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑποτέλεσμαΑποστολήςNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΑποτέλεσμαΑποστολήςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑποτέλεσμαΑποστολήςNull()
            Me(Me.tableΛισταΠαραστατικων.ΑποτέλεσμαΑποστολήςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.LastUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateNull()
            Me(Me.tableΛισταΠαραστατικων.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsInvoiceUidNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.InvoiceUidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetInvoiceUidNull()
            Me(Me.tableΛισταΠαραστατικων.InvoiceUidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsInvoiceMarkNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.InvoiceMarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetInvoiceMarkNull()
            Me(Me.tableΛισταΠαραστατικων.InvoiceMarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IspostXMLNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.postXMLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetpostXMLNull()
            Me(Me.tableΛισταΠαραστατικων.postXMLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsresponseXMLNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.responseXMLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetresponseXMLNull()
            Me(Me.tableΛισταΠαραστατικων.responseXMLColumn) = Global.System.Convert.DBNull
        End Sub
        
        
    End Class
    
End Class
