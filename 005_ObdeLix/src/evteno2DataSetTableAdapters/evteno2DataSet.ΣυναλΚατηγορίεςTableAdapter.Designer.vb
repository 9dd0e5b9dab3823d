Option Strict Off
Option Explicit On

Namespace evteno2DataSetTableAdapters
    
    Partial Public Class ΣυναλλασσόμενοιTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Πόλη As String, ByVal ΚατηγορίαΦΠΑGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΑΦΜ As String, ByVal ΤΚ As String, ByVal Κωδικός As String, ByVal Ανενεργός As Global.System.Nullable(Of Boolean), ByVal ΔΟΥGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Επωνυμία As String, ByVal ΚατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal WebSite As String, ByVal Τηλέφωνα As String, ByVal Τηλέφωνο As String, ByVal ΕναλΚωδικός As String, ByVal Fax As String, ByVal Διεύθυνση As String, ByVal Σχόλια As String, ByVal ΤρόποςΠληρωμήςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Επάγγελμα As String, ByVal ΔΟΥ As String, ByVal Υπόλοιπο As Global.System.Nullable(Of Single), ByVal ΠωλητήςID As Global.System.Nullable(Of Global.System.Guid), ByVal Ποσοστό As Global.System.Nullable(Of Decimal), ByVal ΛογαριασμόςΓενΛογΩςΠελάτης As String, ByVal ΛογαριασμόςΓενΛογΩςΠρομηθευτής As String, ByVal ΗμερομηνίαΜεταβολής As Global.System.Nullable(Of Date), ByVal ΤιμοκατάλογοςΠωλGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΤιμοκατάλογοςΑγοGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΕξαιρείταιΚΕΠΥΟ As Global.System.Nullable(Of Boolean), ByVal ΚινητόΤηλ As String, ByVal Ομάδα1 As Global.System.Nullable(Of Global.System.Guid), ByVal Νομός As String, ByVal email As String, ByVal ΕιδικόςΤιμοκατάλογος As Global.System.Nullable(Of Global.System.Guid), ByVal ΟριοΠίστωσης As Global.System.Nullable(Of Decimal), ByVal ΕλεγχοςΠλαφόν As Global.System.Nullable(Of Integer), ByVal ΣτοιχείαΤραπεζών As String, ByVal Αριθμός1 As Global.System.Nullable(Of Decimal), ByVal Αριθμός2 As Global.System.Nullable(Of Decimal), ByVal Αριθμός3 As Global.System.Nullable(Of Decimal), ByVal Αριθμός4 As Global.System.Nullable(Of Decimal), ByVal Αριθμός5 As Global.System.Nullable(Of Decimal), ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal Κείμενο5 As String, ByVal Πίνακας1 As String, ByVal Πίνακας2 As String, ByVal Πίνακας3 As String, ByVal Πίνακας4 As String, ByVal Πίνακας5 As String, ByVal Ημερομηνία1 As Global.System.Nullable(Of Date), ByVal Ημερομηνία2 As Global.System.Nullable(Of Date), ByVal Ημερομηνία3 As Global.System.Nullable(Of Date), ByVal Ημερομηνία4 As Global.System.Nullable(Of Date), ByVal Ημερομηνία5 As Global.System.Nullable(Of Date), ByVal Αριθμός6 As Global.System.Nullable(Of Decimal), ByVal Αριθμός7 As Global.System.Nullable(Of Decimal), ByVal Αριθμός8 As Global.System.Nullable(Of Decimal), ByVal Αριθμός9 As Global.System.Nullable(Of Decimal), ByVal Αριθμός10 As Global.System.Nullable(Of Decimal), ByVal Κείμενο6 As String, ByVal Κείμενο7 As String, ByVal Κείμενο8 As String, ByVal Κείμενο9 As String, ByVal Κείμενο10 As String, ByVal Πίνακας6 As String, ByVal Πίνακας7 As String, ByVal Πίνακας8 As String, ByVal Πίνακας9 As String, ByVal Πίνακας10 As String, ByVal Ημερομηνία6 As Global.System.Nullable(Of Date), ByVal Ημερομηνία7 As Global.System.Nullable(Of Date), ByVal Ημερομηνία8 As Global.System.Nullable(Of Date), ByVal Ημερομηνία9 As Global.System.Nullable(Of Date), ByVal Ημερομηνία10 As Global.System.Nullable(Of Date), ByVal ΚεντρικόGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΗμερομηνίαΑνοίγματος As Global.System.Nullable(Of Date), ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String, ByVal ΚλειδίΕπικοινωνίαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Χώρα As String, ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Nullable(Of Integer), ByVal ΣυναλλΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΣυναλλΚατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΣυναλλΥποκατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal LastUpdate As Global.System.Nullable(Of Date), ByVal Αριθμός11 As Global.System.Nullable(Of Decimal), ByVal Αριθμός12 As Global.System.Nullable(Of Decimal), ByVal Αριθμός13 As Global.System.Nullable(Of Decimal), ByVal Αριθμός14 As Global.System.Nullable(Of Decimal), ByVal Αριθμός15 As Global.System.Nullable(Of Decimal), ByVal Αριθμός16 As Global.System.Nullable(Of Decimal), ByVal Αριθμός17 As Global.System.Nullable(Of Decimal), ByVal Αριθμός18 As Global.System.Nullable(Of Decimal), ByVal Αριθμός19 As Global.System.Nullable(Of Decimal), ByVal ΕχειΚάρταΜέλους As Global.System.Nullable(Of Boolean), ByVal ΚωδικόςSearchAny As String, ByVal ΕπωνυμίαSearchAny As String, ByVal ΜόνοΓιαΔιακίνησηΕιδών As Global.System.Nullable(Of Boolean), ByVal ΜόνοΤαΕίδηΤουΤιμοκαταλόγου As Global.System.Nullable(Of Boolean), ByVal Υπεύθυνος As String, ByVal ΕίδηΦασόνΕπικGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Ίδιώτης As Global.System.Nullable(Of Boolean), ByVal ΌριοΠόντων As Global.System.Nullable(Of Decimal), ByVal Original_id As Global.System.Guid) As Integer
            Return Me.Update(Original_id, Πόλη, ΚατηγορίαΦΠΑGUID, ΑΦΜ, ΤΚ, Κωδικός, Ανενεργός, ΔΟΥGUID, Επωνυμία, ΚατηγορίαGUID, WebSite, Τηλέφωνα, Τηλέφωνο, ΕναλΚωδικός, Fax, Διεύθυνση, Σχόλια, ΤρόποςΠληρωμήςGUID, Επάγγελμα, ΔΟΥ, Υπόλοιπο, ΠωλητήςID, Ποσοστό, ΛογαριασμόςΓενΛογΩςΠελάτης, ΛογαριασμόςΓενΛογΩςΠρομηθευτής, ΗμερομηνίαΜεταβολής, ΤιμοκατάλογοςΠωλGUID, ΤιμοκατάλογοςΑγοGUID, ΕξαιρείταιΚΕΠΥΟ, ΚινητόΤηλ, Ομάδα1, Νομός, email, ΕιδικόςΤιμοκατάλογος, ΟριοΠίστωσης, ΕλεγχοςΠλαφόν, ΣτοιχείαΤραπεζών, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, Αριθμός5, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, Πίνακας1, Πίνακας2, Πίνακας3, Πίνακας4, Πίνακας5, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Ημερομηνία5, Αριθμός6, Αριθμός7, Αριθμός8, Αριθμός9, Αριθμός10, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Πίνακας6, Πίνακας7, Πίνακας8, Πίνακας9, Πίνακας10, Ημερομηνία6, Ημερομηνία7, Ημερομηνία8, Ημερομηνία9, Ημερομηνία10, ΚεντρικόGUID, ΗμερομηνίαΑνοίγματος, ΓΓΠΣΑριθμόςΦοροκάρτας, ΚλειδίΕπικοινωνίαςGUID, Χώρα, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΣυναλλΟμάδαGUID, ΣυναλλΚατηγορίαGUID, ΣυναλλΥποκατηγορίαGUID, LastUpdate, Αριθμός11, Αριθμός12, Αριθμός13, Αριθμός14, Αριθμός15, Αριθμός16, Αριθμός17, Αριθμός18, Αριθμός19, ΕχειΚάρταΜέλους, ΚωδικόςSearchAny, ΕπωνυμίαSearchAny, ΜόνοΓιαΔιακίνησηΕιδών, ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, Υπεύθυνος, ΕίδηΦασόνΕπικGUID, ΛογιστικήΟμάδαGUID, Ίδιώτης, ΌριοΠόντων, Original_id)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery_id(ByVal id As Global.System.Guid) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(id,Global.System.Guid)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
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
    Partial Public Class ΣυναλΚατηγορίεςTableAdapter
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
            tableMapping.DataSetTable = "ΣυναλΚατηγορίες"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΣυναλΚατηγορίες] WHERE (([id] = @Original_id) AND ((@IsNull_Περιγραφή"& _ 
                " = 1 AND [Περιγραφή] IS NULL) OR ([Περιγραφή] = @Original_Περιγραφή)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Περιγραφή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΣυναλΚατηγορίες] ([id], [Περιγραφή]) VALUES (@id, @Περιγραφή);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT"& _ 
                " id, Περιγραφή FROM ΣυναλΚατηγορίες WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΣυναλΚατηγορίες] SET [id] = @id, [Περιγραφή] = @Περιγραφή WHERE (([id] = "& _ 
                "@Original_id) AND ((@IsNull_Περιγραφή = 1 AND [Περιγραφή] IS NULL) OR ([Περιγραφ"& _ 
                "ή] = @Original_Περιγραφή)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, Περιγραφή FROM ΣυναλΚατηγορίες WHERE "& _ 
                "(id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Περιγραφή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, Περιγραφή"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ΣυναλΚατηγορίες"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΣυναλΚατηγορίεςDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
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
        Public Overloads Overridable Function GetData() As evteno2DataSet.ΣυναλΚατηγορίεςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΣυναλΚατηγορίεςDataTable = New evteno2DataSet.ΣυναλΚατηγορίεςDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΣυναλΚατηγορίεςDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΣυναλΚατηγορίες")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_id As Global.System.Guid, ByVal Original_Περιγραφή As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,Global.System.Guid)
            If (Original_Περιγραφή Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Περιγραφή,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,Global.System.Guid)
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Περιγραφή,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal id As Global.System.Guid, ByVal Περιγραφή As String, ByVal Original_id As Global.System.Guid, ByVal Original_Περιγραφή As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,Global.System.Guid)
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Περιγραφή,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Original_id,Global.System.Guid)
            If (Original_Περιγραφή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Original_Περιγραφή,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Περιγραφή As String, ByVal Original_id As Global.System.Guid, ByVal Original_Περιγραφή As String) As Integer
            Return Me.Update(Original_id, Περιγραφή, Original_id, Original_Περιγραφή)
        End Function
    End Class
    
End Namespace
