Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΑΑΔΕΣκοπόςΔιακίνησηςRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΣκοπόςΔιακίνησης As ΑΑΔΕΣκοπόςΔιακίνησηςDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΣκοπόςΔιακίνησης = CType(Me.Table,ΑΑΔΕΣκοπόςΔιακίνησηςDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣκοπόςΔιακίνησης.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΣκοπόςΔιακίνησης' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣκοπόςΔιακίνησης.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣκοπόςΔιακίνησης.ΠεριγραφηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφη' in table 'ΑΑΔΕΣκοπόςΔιακίνησης' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣκοπόςΔιακίνησης.ΠεριγραφηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣκοπόςΔιακίνησης.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΣκοπόςΔιακίνησης.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφηNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣκοπόςΔιακίνησης.ΠεριγραφηColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφηNull()
            Me(Me.tableΑΑΔΕΣκοπόςΔιακίνησης.ΠεριγραφηColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΜονΜέτρRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδηΜονΜέτρ As ΕίδηΜονΜέτρDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΜονΜέτρ = CType(Me.Table,ΕίδηΜονΜέτρDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΜονΜέτρ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΜονΜέτρ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕίδηΜονΜέτρ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΕίδοςΠοσότητας() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΜονΜέτρ.ΑΑΔΕΕίδοςΠοσότηταςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΕίδοςΠοσότητας' in table 'ΕίδηΜονΜέτρ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΜονΜέτρ.ΑΑΔΕΕίδοςΠοσότηταςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕΕίδοςΠοσότηταςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΜονΜέτρ.ΑΑΔΕΕίδοςΠοσότηταςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕΕίδοςΠοσότηταςNull()
            Me(Me.tableΕίδηΜονΜέτρ.ΑΑΔΕΕίδοςΠοσότηταςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕΕίδοςΠοσότηταςRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΕίδοςΠοσότητας As ΑΑΔΕΕίδοςΠοσότηταςDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΕίδοςΠοσότητας = CType(Me.Table,ΑΑΔΕΕίδοςΠοσότηταςDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕίδοςΠοσότητας.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΕίδοςΠοσότητας' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕίδοςΠοσότητας.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕίδοςΠοσότητας.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΕίδοςΠοσότητας' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕίδοςΠοσότητας.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕίδοςΠοσότητας.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΕίδοςΠοσότητας.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕίδοςΠοσότητας.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΕίδοςΠοσότητας.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΚατηγορίεςRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδηΚατηγορίες As ΕίδηΚατηγορίεςDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΚατηγορίες = CType(Me.Table,ΕίδηΚατηγορίεςDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΚατηγορίες.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΚατηγορίες.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατηγορίες.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕίδηΚατηγορίες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατηγορίες.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατηγορίες.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδηΚατηγορίες.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων = CType(Me.Table,ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων' " & _
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων As ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων = CType(Me.Table,ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων'" & _
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων" & _
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων = CType(Me.Table,ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων' is" & _
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνRow
        Inherits Global.System.Data.DataRow
        
    End Class
    
End Class
