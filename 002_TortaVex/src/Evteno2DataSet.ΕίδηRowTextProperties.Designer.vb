Option Strict Off
Option Explicit On

Partial Public Class Evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΕίδηRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο5() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο5' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο6() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο6' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο7() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο7' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο8() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο8' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο9() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο9' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο10() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο10' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο11() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο11' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο12() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο12' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο13() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο13' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο14() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο14' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο15() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο15' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο16() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο16' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο17() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο17' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο18() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο18' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο19() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο19' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο20() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο20' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςSearchAnyΕναλλΚωδ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΚωδικόςSearchAnyΕναλλΚωδColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςSearchAnyΕναλλΚωδ' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΚωδικόςSearchAnyΕναλλΚωδColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤελΗμΑλλαγήςΤιμήςΠώλησης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΤελΗμΑλλαγήςΤιμήςΠώλησηςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤελΗμΑλλαγήςΤιμήςΠώλησης' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΤελΗμΑλλαγήςΤιμήςΠώλησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚαθαρόΒάροςΚιβωτίου() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΚαθαρόΒάροςΚιβωτίουColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚαθαρόΒάροςΚιβωτίου' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΚαθαρόΒάροςΚιβωτίουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜικτόΒάροςΚιβωτίου() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΜικτόΒάροςΚιβωτίουColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜικτόΒάροςΚιβωτίου' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΜικτόΒάροςΚιβωτίουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσότηταΑνάΚιβώτιο() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΠοσότηταΑνάΚιβώτιοColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσότηταΑνάΚιβώτιο' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΠοσότηταΑνάΚιβώτιοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο21() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο21' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο22() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο22' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο23() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο23' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο24() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο24' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο25() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο25' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο26() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο26' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο27() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο27' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο28() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο28' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο29() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο29' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο30() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο30' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο31() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο31' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο32() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο32' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο33() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο33' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο34() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο34' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο35() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο35' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κείμενο36() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο36' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο36Column) = value
            End Set
        End Property
        
    End Class
    
End Class
