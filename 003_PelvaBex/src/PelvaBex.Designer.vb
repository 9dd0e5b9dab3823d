Partial Public Class evteno2DataSetΠαραστ
    Inherits DataSet
    
    Partial Public Class ΚινήσειςΕιδώνRow
        Inherits DataRow
        
        Private tableΚινήσειςΕιδών As ΚινήσειςΕιδώνDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚατηγορίαΦΠΑΕιδώνGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΚατηγορίαΦΠΑΕιδώνGUIDColumn),System.Guid)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΚατηγορίαΦΠΑΕιδώνGUID' in table 'ΚινήσειςΕιδών' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΚατηγορίαΦΠΑΕιδώνGUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑξίαColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Αξία' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑξίαColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑξίαΦΠΑ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑξίαΦΠΑColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΑξίαΦΠΑ' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑξίαΦΠΑColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤελικήΑξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΤελικήΑξίαColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΤελικήΑξία' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΤελικήΑξίαColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Σχόλιο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣχόλιοColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Σχόλιο' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣχόλιοColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΕκπτωσης() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΕκπτωσηςColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΠοσοστόΕκπτωσης' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΕκπτωσηςColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Σειρά() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣειράColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Σειρά' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣειράColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρώμαGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΧρώμαGUIDColumn),System.Guid)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΧρώμαGUID' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΧρώμαGUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜέγεθοςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΜέγεθοςGUIDColumn),System.Guid)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΜέγεθοςGUID' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΜέγεθοςGUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαρτίδαςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠαρτίδαςGUIDColumn),System.Guid)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΠαρτίδαςGUID' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠαρτίδαςGUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑυτόματοΣχόλιοΓραμμής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑυτόματοΣχόλιοΓραμμήςColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΑυτόματοΣχόλιοΓραμμής' in table 'ΚινήσειςΕιδών' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑυτόματοΣχόλιοΓραμμήςColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΠΧ_GUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑΠΧ_GUIDColumn),System.Guid)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΑΠΧ_GUID' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑΠΧ_GUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜονάδαΜέτρησηςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΜονάδαΜέτρησηςGUIDColumn),System.Guid)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΜονάδαΜέτρησηςGUID' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΜονάδαΜέτρησηςGUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσότηταΜονάδαΜέτρησης() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠοσότηταΜονάδαΜέτρησηςColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΠοσότηταΜονάδαΜέτρησης' in table 'ΚινήσειςΕιδών' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠοσότηταΜονάδαΜέτρησηςColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΕκπτ1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΕκπτ1Column),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΠοσοστόΕκπτ1' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΕκπτ1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑξίαΕκπτ1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑξίαΕκπτ1Column),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΑξίαΕκπτ1' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑξίαΕκπτ1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδικόΚείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕιδικόΚείμενο1Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΕιδικόΚείμενο1' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕιδικόΚείμενο1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδικόΚείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕιδικόΚείμενο2Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΕιδικόΚείμενο2' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕιδικόΚείμενο2Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΚρατήσεων() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΚρατήσεωνColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΠοσοστόΚρατήσεων' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΚρατήσεωνColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑξίαΚρατήσεων() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑξίαΚρατήσεωνColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΑξίαΚρατήσεων' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑξίαΚρατήσεωνColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδικήΑξία1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία1Column),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΕιδικήΑξία1' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδικήΑξία2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία2Column),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΕιδικήΑξία2' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία2Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδικήΑξία3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία3Column),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΕιδικήΑξία3' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία3Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Int1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Int1Column),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Int1' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Int1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣΝΕίδους() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣΝΕίδουςColumn),System.Guid)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΣΝΕίδους' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣΝΕίδουςColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμήΜονΜέτρησης() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΤιμήΜονΜέτρησηςColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΤιμήΜονΜέτρησης' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΤιμήΜονΜέτρησηςColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.LastUpdateColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.LastUpdateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Num1ForRecalc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.Num1ForRecalcColumn),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Num1ForRecalc' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.Num1ForRecalcColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντΧρεώσηςΠοσότητας() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυντΧρεώσηςΠοσότηταςColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΣυντΧρεώσηςΠοσότητας' in table 'ΚινήσειςΕιδών' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυντΧρεώσηςΠοσότηταςColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντΠίστωσηςΠοσότητας() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυντΠίστωσηςΠοσότηταςColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΣυντΠίστωσηςΠοσότητας' in table 'ΚινήσειςΕιδών' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυντΠίστωσηςΠοσότηταςColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντΧρεώσηςΑξίας() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυντΧρεώσηςΑξίαςColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΣυντΧρεώσηςΑξίας' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυντΧρεώσηςΑξίαςColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυντΠίστωσηςΑξίας() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΣυντΠίστωσηςΑξίαςColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ΣυντΠίστωσηςΑξίας' in table 'ΚινήσειςΕιδών' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΣυντΠίστωσηςΑξίαςColumn) = value
            End Set
        End Property
    End Class
    
End Class
