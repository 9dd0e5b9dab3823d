Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AppParamsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAppParams As AppParamsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAppParams = CType(Me.Table,AppParamsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Dim value As Object = Me.Item(Me.tableAppParams.idColumn)
                If (value Is Nothing) Then
                    Return CType(Nothing,Global.System.Guid)
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me.Item(Me.tableAppParams.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Τίτλος1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.Τίτλος1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τίτλος1' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.Τίτλος1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Τίτλος2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.Τίτλος2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τίτλος2' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.Τίτλος2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Διεύθυνση1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.Διεύθυνση1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Διεύθυνση1' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.Διεύθυνση1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Διεύθυνση2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.Διεύθυνση2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Διεύθυνση2' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.Διεύθυνση2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤΚ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΤΚColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤΚ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΤΚColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Πόλη() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠόληColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πόλη' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠόληColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιοχή() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠεριοχήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιοχή' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠεριοχήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Τηλέφωνο() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΤηλέφωνοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τηλέφωνο' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΤηλέφωνοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔΟΥ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔΟΥColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔΟΥ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔΟΥColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΦΜ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΑΦΜColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΦΜ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΑΦΜColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataBaseVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DataBaseVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataBaseVersion' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DataBaseVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστGUIDΧρέωσηςΣυναλ() As Global.System.Guid
            Get
                Try 
                    Dim value As Object = Me(Me.tableAppParams.ΠαραστGUIDΧρέωσηςΣυναλColumn)
                    If (value Is Nothing) Then
                        Return CType(Nothing,Global.System.Guid)
                    Else
                        Return CType(value,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΧρέωσηςΣυναλ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΧρέωσηςΣυναλColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστGUIDΠίστωσηςΣυναλ() As Global.System.Guid
            Get
                Try 
                    Dim value As Object = Me(Me.tableAppParams.ΠαραστGUIDΠίστωσηςΣυναλColumn)
                    If (value Is Nothing) Then
                        Return CType(Nothing,Global.System.Guid)
                    Else
                        Return CType(value,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΠίστωσηςΣυναλ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΠίστωσηςΣυναλColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστGUIDΑπογραφΑποθ() As Global.System.Guid
            Get
                Try 
                    Dim value As Object = Me(Me.tableAppParams.ΠαραστGUIDΑπογραφΑποθColumn)
                    If (value Is Nothing) Then
                        Return CType(Nothing,Global.System.Guid)
                    Else
                        Return CType(value,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΑπογραφΑποθ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΑπογραφΑποθColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GUIDΣυναλΕμείς() As Global.System.Guid
            Get
                Try 
                    Dim value As Object = Me(Me.tableAppParams.GUIDΣυναλΕμείςColumn)
                    If (value Is Nothing) Then
                        Return CType(Nothing,Global.System.Guid)
                    Else
                        Return CType(value,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GUIDΣυναλΕμείς' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.GUIDΣυναλΕμείςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστGUIDΔιορθωτικήΑποθ() As Global.System.Guid
            Get
                Try 
                    Dim value As Object = Me(Me.tableAppParams.ΠαραστGUIDΔιορθωτικήΑποθColumn)
                    If (value Is Nothing) Then
                        Return CType(Nothing,Global.System.Guid)
                    Else
                        Return CType(value,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΔιορθωτικήΑποθ' in table 'AppParams' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΔιορθωτικήΑποθColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών' in table 'AppParam"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ' in table 'AppParams"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΟμάδαΜενού() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΟμάδαΜενούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟμάδαΜενού' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΟμάδαΜενούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΥποκατάστημαGUID() As Global.System.Guid
            Get
                Try 
                    Dim value As Object = Me(Me.tableAppParams.ΥποκατάστημαGUIDColumn)
                    If (value Is Nothing) Then
                        Return CType(Nothing,Global.System.Guid)
                    Else
                        Return CType(value,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥποκατάστημαGUID' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΥποκατάστημαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστGUIDΣύνθεση() As Global.System.Guid
            Get
                Try 
                    Dim value As Object = Me(Me.tableAppParams.ΠαραστGUIDΣύνθεσηColumn)
                    If (value Is Nothing) Then
                        Return CType(Nothing,Global.System.Guid)
                    Else
                        Return CType(value,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΣύνθεση' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΣύνθεσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςΔΟΥ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΚωδικόςΔΟΥColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΔΟΥ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΚωδικόςΔΟΥColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔεκαδικάΠοσοτήτων() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔεκαδικάΠοσοτήτωνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔεκαδικάΠοσοτήτων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔεκαδικάΠοσοτήτωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔεκαδικάΤιμών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔεκαδικάΤιμώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔεκαδικάΤιμών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔεκαδικάΤιμώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔεκαδικάΑξιών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔεκαδικάΑξιώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔεκαδικάΑξιών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔεκαδικάΑξιώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔεκαδικάΠοσοστών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔεκαδικάΠοσοστώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔεκαδικάΠοσοστών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔεκαδικάΠοσοστώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑυτόματηΔιόρθωσηΕλληνικών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΑυτόματηΔιόρθωσηΕλληνικώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτόματηΔιόρθωσηΕλληνικών' in table 'AppParams' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΑυτόματηΔιόρθωσηΕλληνικώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΛογιστικοποίησηΕως() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΛογιστικοποίησηΕωςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογιστικοποίησηΕως' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΛογιστικοποίησηΕωςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής' in table 'AppParams' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕλεγχοςΥπολοίπουΕίδους() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΕίδουςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΕίδους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕλεγχοςΥπολοίπουΠαρτίδας() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΠαρτίδαςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΠαρτίδας' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΠαρτίδαςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕλεγχοςΗμερομηνίαςΠαρτίδας() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΗμερομηνίαςΠαρτίδας' in table 'AppParams' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
