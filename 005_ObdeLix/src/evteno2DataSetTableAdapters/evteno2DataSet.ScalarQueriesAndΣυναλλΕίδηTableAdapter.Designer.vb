Option Strict Off
Option Explicit On

Namespace evteno2DataSetTableAdapters
    
    Partial Public Class ΣυναλλασσόμενοιQueriesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal Πόλη As String,  _
                    ByVal ΚατηγορίαΦΠΑGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΑΦΜ As String,  _
                    ByVal ΤΚ As String,  _
                    ByVal Κωδικός As String,  _
                    ByVal Ανενεργός As Global.System.Nullable(Of Boolean),  _
                    ByVal ΔΟΥGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Επωνυμία As String,  _
                    ByVal ΚατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal WebSite As String,  _
                    ByVal Τηλέφωνα As String,  _
                    ByVal Τηλέφωνο As String,  _
                    ByVal ΕναλΚωδικός As String,  _
                    ByVal Fax As String,  _
                    ByVal Διεύθυνση As String,  _
                    ByVal Σχόλια As String,  _
                    ByVal ΤρόποςΠληρωμήςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Επάγγελμα As String,  _
                    ByVal ΔΟΥ As String,  _
                    ByVal Υπόλοιπο As Global.System.Nullable(Of Single),  _
                    ByVal ΠωλητήςID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Ποσοστό As Global.System.Nullable(Of Decimal),  _
                    ByVal ΛογαριασμόςΓενΛογΩςΠελάτης As String,  _
                    ByVal ΛογαριασμόςΓενΛογΩςΠρομηθευτής As String,  _
                    ByVal ΗμερομηνίαΜεταβολής As Global.System.Nullable(Of Date),  _
                    ByVal ΤιμοκατάλογοςΠωλGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΤιμοκατάλογοςΑγοGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕξαιρείταιΚΕΠΥΟ As Global.System.Nullable(Of Boolean),  _
                    ByVal ΚινητόΤηλ As String,  _
                    ByVal Ομάδα1 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Νομός As String,  _
                    ByVal email As String,  _
                    ByVal ΕιδικόςΤιμοκατάλογος As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΟριοΠίστωσης As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕλεγχοςΠλαφόν As Global.System.Nullable(Of Integer),  _
                    ByVal ΣτοιχείαΤραπεζών As String,  _
                    ByVal Αριθμός1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός4 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός5 As Global.System.Nullable(Of Decimal),  _
                    ByVal Κείμενο1 As String,  _
                    ByVal Κείμενο2 As String,  _
                    ByVal Κείμενο3 As String,  _
                    ByVal Κείμενο4 As String,  _
                    ByVal Κείμενο5 As String,  _
                    ByVal Πίνακας1 As String,  _
                    ByVal Πίνακας2 As String,  _
                    ByVal Πίνακας3 As String,  _
                    ByVal Πίνακας4 As String,  _
                    ByVal Πίνακας5 As String,  _
                    ByVal Ημερομηνία1 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία2 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία3 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία4 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία5 As Global.System.Nullable(Of Date),  _
                    ByVal Αριθμός6 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός7 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός8 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός9 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός10 As Global.System.Nullable(Of Decimal),  _
                    ByVal Κείμενο6 As String,  _
                    ByVal Κείμενο7 As String,  _
                    ByVal Κείμενο8 As String,  _
                    ByVal Κείμενο9 As String,  _
                    ByVal Κείμενο10 As String,  _
                    ByVal Πίνακας6 As String,  _
                    ByVal Πίνακας7 As String,  _
                    ByVal Πίνακας8 As String,  _
                    ByVal Πίνακας9 As String,  _
                    ByVal Πίνακας10 As String,  _
                    ByVal Ημερομηνία6 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία7 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία8 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία9 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία10 As Global.System.Nullable(Of Date),  _
                    ByVal ΚεντρικόGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΗμερομηνίαΑνοίγματος As Global.System.Nullable(Of Date),  _
                    ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String,  _
                    ByVal ΚλειδίΕπικοινωνίαςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Χώρα As String,  _
                    ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΣυναλλΚατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΣυναλλΥποκατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal LastUpdate As Global.System.Nullable(Of Date),  _
                    ByVal Αριθμός11 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός12 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός13 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός14 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός15 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός16 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός17 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός18 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός19 As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕχειΚάρταΜέλους As Global.System.Nullable(Of Boolean),  _
                    ByVal ΚωδικόςSearchAny As String,  _
                    ByVal ΕπωνυμίαSearchAny As String,  _
                    ByVal ΜόνοΓιαΔιακίνησηΕιδών As Global.System.Nullable(Of Boolean),  _
                    ByVal ΜόνοΤαΕίδηΤουΤιμοκαταλόγου As Global.System.Nullable(Of Boolean),  _
                    ByVal Υπεύθυνος As String,  _
                    ByVal ΕίδηΦασόνΕπικGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Ίδιώτης As Global.System.Nullable(Of Boolean),  _
                    ByVal ΌριοΠόντων As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_id As Global.System.Guid) As Integer
            Return Me.Update(Original_id, Πόλη, ΚατηγορίαΦΠΑGUID, ΑΦΜ, ΤΚ, Κωδικός, Ανενεργός, ΔΟΥGUID, Επωνυμία, ΚατηγορίαGUID, WebSite, Τηλέφωνα, Τηλέφωνο, ΕναλΚωδικός, Fax, Διεύθυνση, Σχόλια, ΤρόποςΠληρωμήςGUID, Επάγγελμα, ΔΟΥ, Υπόλοιπο, ΠωλητήςID, Ποσοστό, ΛογαριασμόςΓενΛογΩςΠελάτης, ΛογαριασμόςΓενΛογΩςΠρομηθευτής, ΗμερομηνίαΜεταβολής, ΤιμοκατάλογοςΠωλGUID, ΤιμοκατάλογοςΑγοGUID, ΕξαιρείταιΚΕΠΥΟ, ΚινητόΤηλ, Ομάδα1, Νομός, email, ΕιδικόςΤιμοκατάλογος, ΟριοΠίστωσης, ΕλεγχοςΠλαφόν, ΣτοιχείαΤραπεζών, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, Αριθμός5, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, Πίνακας1, Πίνακας2, Πίνακας3, Πίνακας4, Πίνακας5, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Ημερομηνία5, Αριθμός6, Αριθμός7, Αριθμός8, Αριθμός9, Αριθμός10, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Πίνακας6, Πίνακας7, Πίνακας8, Πίνακας9, Πίνακας10, Ημερομηνία6, Ημερομηνία7, Ημερομηνία8, Ημερομηνία9, Ημερομηνία10, ΚεντρικόGUID, ΗμερομηνίαΑνοίγματος, ΓΓΠΣΑριθμόςΦοροκάρτας, ΚλειδίΕπικοινωνίαςGUID, Χώρα, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΣυναλλΟμάδαGUID, ΣυναλλΚατηγορίαGUID, ΣυναλλΥποκατηγορίαGUID, LastUpdate, Αριθμός11, Αριθμός12, Αριθμός13, Αριθμός14, Αριθμός15, Αριθμός16, Αριθμός17, Αριθμός18, Αριθμός19, ΕχειΚάρταΜέλους, ΚωδικόςSearchAny, ΕπωνυμίαSearchAny, ΜόνοΓιαΔιακίνησηΕιδών, ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, Υπεύθυνος, ΕίδηΦασόνΕπικGUID, ΛογιστικήΟμάδαGUID, Ίδιώτης, ΌριοΠόντων, Original_id)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQuery_ΠλήθοςΜεΑυτόνΤονΚωδικό_ΔιαφοροΤου_id( _
                    ByVal Κωδικός As String,  _
                    ByVal ΔιάφοροΤου_id As Global.System.Guid) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            If (Κωδικός Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(Κωδικός,String)
            End If
            command.Parameters(1).Value = CType(ΔιάφοροΤου_id,System.Guid)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQuery_ΠλήθοςΣυμμετοχήςΣεΠαραστατικά( _
                    ByVal ΣυναλλασσόμενοςGUID As Global.System.Nullable(Of Global.System.Guid)) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            If (ΣυναλλασσόμενοςGUID.HasValue = true) Then
                command.Parameters(0).Value = CType(ΣυναλλασσόμενοςGUID.Value,System.Guid)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQuery_ΥπόλοιποΣυναλλ( _
                    ByVal d1 As Global.System.Nullable(Of Date),  _
                    ByVal ΣυναλλασσόμενοςGUID As Global.System.Nullable(Of Global.System.Guid)) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            If (d1.HasValue = true) Then
                command.Parameters(0).Value = CType(d1.Value,Date)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασσόμενοςGUID.HasValue = true) Then
                command.Parameters(1).Value = CType(ΣυναλλασσόμενοςGUID.Value,System.Guid)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ΣυναλλΕίδηTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΣυναλλΕίδη"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("Ποσότητα", "Ποσότητα")
            tableMapping.ColumnMappings.Add("Αξία", "Αξία")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.ObdeLix.My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, Κωδικός, Περιγραφή, SUM(Ποσότητα) AS Ποσότητα, SUM(Αξία) AS Αξ"& _ 
                "ία"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            (SELECT        Είδη.id, Είδη.Κωδικός, Είδη.Περιγραφή, Παρα"& _ 
                "στατικάΠαράμετροιΕπιρεάζουν.Ποσότητα AS ΣυντΠοσότητας, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"             "& _ 
                "                                       ΚινήσειςΕιδών.Ποσότητα * ΠαραστατικάΠαράμετροιΕπιρεάζουν.Ποσότητα * -"& _ 
                " 1 AS Ποσότητα, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                "& _ 
                "    ΚινήσειςΕιδών.Αξία * (ΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωση - ΠαραστατικάΠαράμετροι"& _ 
                "Επιρεάζουν.ΣυναλλασΠίστωση) AS Αξία, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "                              Παραστατικά.Παραστατικό"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          "& _ 
                "FROM            Είδη INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                            "& _ 
                "                        Παραστατικά INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"            "& _ 
                "                                        ΠαραστατικάΠαράμετροι ON Παραστατικά.Κωδικό"& _ 
                "ςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "                                           ΠαραστατικάΠαράμετροιΕπιρεάζουν ON ΠαραστατικάΠ"& _ 
                "αράμετροι.ΕπιρεάζειGUID = ΠαραστατικάΠαράμετροιΕπιρεάζουν.id INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"   "& _ 
                "                                                 ΚινήσειςΕιδών ON Παραστατικά.id = ΚινήσειςΕι"& _ 
                "δών.ΠαραστατικόGUID ON Είδη.id = ΚινήσειςΕιδών.ΕίδουςGUID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"     "& _ 
                "                     WHERE        (Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN @hm1 AND @"& _ 
                "hm2) AND (Παραστατικά.ΣυναλλασσόμενοςGUID = @ΣυναλλασσόμενοςGUID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&" AND ISNULL(Παραστατικά"& _ 
                ".ΕίναιΑκυρωμένο,0) = 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&") AS "& _ 
                "t00"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"GROUP BY id, Κωδικός, Περιγραφή"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Κωδι"& _ 
                "κός"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@hm1", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@hm2", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασσόμενοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΣυναλλΕίδηDataTable, ByVal hm1 As Global.System.Nullable(Of Date), ByVal hm2 As Global.System.Nullable(Of Date), ByVal ΣυναλλασσόμενοςGUID As Global.System.Nullable(Of Global.System.Guid)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value, Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(hm2.Value, Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασσόμενοςGUID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(ΣυναλλασσόμενοςGUID.Value, System.Guid)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal hm1 As Global.System.Nullable(Of Date), ByVal hm2 As Global.System.Nullable(Of Date), ByVal ΣυναλλασσόμενοςGUID As Global.System.Nullable(Of Global.System.Guid)) As evteno2DataSet.ΣυναλλΕίδηDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (hm1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1.Value, Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (hm2.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(hm2.Value, Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασσόμενοςGUID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(ΣυναλλασσόμενοςGUID.Value, System.Guid)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As evteno2DataSet.ΣυναλλΕίδηDataTable = New evteno2DataSet.ΣυναλλΕίδηDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
