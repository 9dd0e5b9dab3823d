Option Strict Off
Option Explicit On

Namespace Evteno2DataSetTableAdapters
    
    Partial Public Class ΕίδηTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update( _
                    ByVal Κωδικός As String,  _
                    ByVal Περιγραφή As String,  _
                    ByVal ΕναλλακτικόςΚωδικός As String,  _
                    ByVal ΚατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΤιμήΠώλησηςΧ As Global.System.Nullable(Of Decimal),  _
                    ByVal ΤιμήΠώλησηςΛ As Global.System.Nullable(Of Decimal),  _
                    ByVal Ανενεργό As Global.System.Nullable(Of Boolean),  _
                    ByVal ΜονάδαΜέτρησηςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΚλάσηΦΠΑGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Σχόλιο As String,  _
                    ByVal ΤιμήΑγοράςΧρήστη As Global.System.Nullable(Of Decimal),  _
                    ByVal Μαρκάπ As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕιδώνΧρωματολόγιοGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕιδώνΜεγεθολόγιοGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕχειΧρώμαΜέγεθος As Global.System.Nullable(Of Boolean),  _
                    ByVal ΟμάδαΔέντρουGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕίδηΤμήμαΤαμειακήςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΈχειΠαρτίδες As Global.System.Nullable(Of Boolean),  _
                    ByVal ΕλάχιστηΠοσότητα As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕπιθυμητήΠοσότητα As Global.System.Nullable(Of Decimal),  _
                    ByVal Υπόλοιπο As Global.System.Nullable(Of Decimal),  _
                    ByVal Φωτογραφία As String,  _
                    ByVal Συντηθέμενο As Global.System.Nullable(Of Boolean),  _
                    ByVal Θέση As String,  _
                    ByVal ΑλληΠεριγραφή As String,  _
                    ByVal ΈχειΚρατήσεις As Global.System.Nullable(Of Boolean),  _
                    ByVal ΠοσοστόΚρατήσεων As Global.System.Nullable(Of Decimal),  _
                    ByVal ΗμερομηνίαΜεταβολής As Global.System.Nullable(Of Date),  _
                    ByVal ΕιδώνΟμάδα1 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕιδώνΟμάδα2 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕιδώνΟμάδα3 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕιδώνΟμάδα4 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕιδώνΟμάδα5 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕιδώνΟμάδα6 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal LastUpdate As Global.System.Nullable(Of Date),  _
                    ByVal ΤελευταίαΤιμήΚτήσης As Global.System.Nullable(Of Single),  _
                    ByVal Εγγυοδοσία As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal MarkUpShop As Global.System.Nullable(Of Decimal),  _
                    ByVal ΔημοσίευσηShop As Global.System.Nullable(Of Boolean),  _
                    ByVal ΤιμήΧShop As Global.System.Nullable(Of Decimal),  _
                    ByVal Βάρος As Global.System.Nullable(Of Decimal),  _
                    ByVal Μήκος As Global.System.Nullable(Of Decimal),  _
                    ByVal Πλάτος As Global.System.Nullable(Of Decimal),  _
                    ByVal Υψος As Global.System.Nullable(Of Decimal),  _
                    ByVal ΜεγάληΠεριγραφή As String,  _
                    ByVal Real1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Real2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Real3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Real4 As Global.System.Nullable(Of Decimal),  _
                    ByVal bit1 As Global.System.Nullable(Of Boolean),  _
                    ByVal bit2 As Global.System.Nullable(Of Boolean),  _
                    ByVal bit3 As Global.System.Nullable(Of Boolean),  _
                    ByVal bit4 As Global.System.Nullable(Of Boolean),  _
                    ByVal ΗμερομηνίαΕνημέρωσης As Global.System.Nullable(Of Date),  _
                    ByVal ΣυνδεδεμένοςΛογαριασμός As String,  _
                    ByVal ΕίναιΕγγυοδοσία As Global.System.Nullable(Of Boolean),  _
                    ByVal ΣυνδεδεμένοςΛογαριασμόςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΠεριγραφήΞενη As String,  _
                    ByVal Integer1 As Global.System.Nullable(Of Integer),  _
                    ByVal Integer2 As Global.System.Nullable(Of Integer),  _
                    ByVal Integer3 As Global.System.Nullable(Of Integer),  _
                    ByVal Integer4 As Global.System.Nullable(Of Integer),  _
                    ByVal Κείμενο1 As String,  _
                    ByVal Κείμενο2 As String,  _
                    ByVal Κείμενο3 As String,  _
                    ByVal Κείμενο4 As String,  _
                    ByVal ΚωδικόςSearchAny As String,  _
                    ByVal ΠεριγραφήSearchAny As String,  _
                    ByVal Κείμενο5 As String,  _
                    ByVal Κείμενο6 As String,  _
                    ByVal Κείμενο7 As String,  _
                    ByVal Κείμενο8 As String,  _
                    ByVal Κείμενο9 As String,  _
                    ByVal Κείμενο10 As String,  _
                    ByVal Κείμενο11 As String,  _
                    ByVal Κείμενο12 As String,  _
                    ByVal Κείμενο13 As String,  _
                    ByVal Κείμενο14 As String,  _
                    ByVal Κείμενο15 As String,  _
                    ByVal Κείμενο16 As String,  _
                    ByVal Κείμενο17 As String,  _
                    ByVal Κείμενο18 As String,  _
                    ByVal Κείμενο19 As String,  _
                    ByVal Κείμενο20 As String,  _
                    ByVal ΚωδικόςSearchAnyΕναλλΚωδ As String,  _
                    ByVal ΤελΗμΑλλαγήςΤιμήςΠώλησης As Global.System.Nullable(Of Date),  _
                    ByVal ΚαθαρόΒάροςΚιβωτίου As Global.System.Nullable(Of Decimal),  _
                    ByVal ΜικτόΒάροςΚιβωτίου As Global.System.Nullable(Of Decimal),  _
                    ByVal ΠοσότηταΑνάΚιβώτιο As Global.System.Nullable(Of Decimal),  _
                    ByVal Κείμενο21 As String,  _
                    ByVal Κείμενο22 As String,  _
                    ByVal Κείμενο23 As String,  _
                    ByVal Κείμενο24 As String,  _
                    ByVal Κείμενο25 As String,  _
                    ByVal Κείμενο26 As String,  _
                    ByVal Κείμενο27 As String,  _
                    ByVal Κείμενο28 As String,  _
                    ByVal Κείμενο29 As String,  _
                    ByVal Κείμενο30 As String,  _
                    ByVal Κείμενο31 As String,  _
                    ByVal Κείμενο32 As String,  _
                    ByVal Κείμενο33 As String,  _
                    ByVal Κείμενο34 As String,  _
                    ByVal Κείμενο35 As String,  _
                    ByVal Κείμενο36 As String,  _
                    ByVal Κείμενο37 As String,  _
                    ByVal Κείμενο38 As String,  _
                    ByVal Κείμενο39 As String,  _
                    ByVal Κείμενο40 As String,  _
                    ByVal Original_id As Global.System.Guid) As Integer
            Return Me.Update(Original_id, Κωδικός, Περιγραφή, ΕναλλακτικόςΚωδικός, ΚατηγορίαGUID, ΤιμήΠώλησηςΧ, ΤιμήΠώλησηςΛ, Ανενεργό, ΜονάδαΜέτρησηςGUID, ΚλάσηΦΠΑGUID, Σχόλιο, ΤιμήΑγοράςΧρήστη, Μαρκάπ, ΕιδώνΧρωματολόγιοGUID, ΕιδώνΜεγεθολόγιοGUID, ΕχειΧρώμαΜέγεθος, ΟμάδαΔέντρουGUID, ΕιδώνΛογιστικήΟμάδαGUID, ΕίδηΤμήμαΤαμειακήςGUID, ΈχειΠαρτίδες, ΕλάχιστηΠοσότητα, ΕπιθυμητήΠοσότητα, Υπόλοιπο, Φωτογραφία, Συντηθέμενο, Θέση, ΑλληΠεριγραφή, ΈχειΚρατήσεις, ΠοσοστόΚρατήσεων, ΗμερομηνίαΜεταβολής, ΕιδώνΟμάδα1, ΕιδώνΟμάδα2, ΕιδώνΟμάδα3, ΕιδώνΟμάδα4, ΕιδώνΟμάδα5, ΕιδώνΟμάδα6, LastUpdate, ΤελευταίαΤιμήΚτήσης, Εγγυοδοσία, MarkUpShop, ΔημοσίευσηShop, ΤιμήΧShop, Βάρος, Μήκος, Πλάτος, Υψος, ΜεγάληΠεριγραφή, Real1, Real2, Real3, Real4, bit1, bit2, bit3, bit4, ΗμερομηνίαΕνημέρωσης, ΣυνδεδεμένοςΛογαριασμός, ΕίναιΕγγυοδοσία, ΣυνδεδεμένοςΛογαριασμόςGUID, ΠεριγραφήΞενη, Integer1, Integer2, Integer3, Integer4, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, ΚωδικόςSearchAny, ΠεριγραφήSearchAny, Κείμενο5, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Κείμενο11, Κείμενο12, Κείμενο13, Κείμενο14, Κείμενο15, Κείμενο16, Κείμενο17, Κείμενο18, Κείμενο19, Κείμενο20, ΚωδικόςSearchAnyΕναλλΚωδ, ΤελΗμΑλλαγήςΤιμήςΠώλησης, ΚαθαρόΒάροςΚιβωτίου, ΜικτόΒάροςΚιβωτίου, ΠοσότηταΑνάΚιβώτιο, Κείμενο21, Κείμενο22, Κείμενο23, Κείμενο24, Κείμενο25, Κείμενο26, Κείμενο27, Κείμενο28, Κείμενο29, Κείμενο30, Κείμενο31, Κείμενο32, Κείμενο33, Κείμενο34, Κείμενο35, Κείμενο36, Κείμενο37, Κείμενο38, Κείμενο39, Κείμενο40, Original_id)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQuery_ΠλήθοςΣυμμετοχήςΣεΠαραστατικά(ByVal ΕίδουςGUID As Global.System.Nullable(Of Global.System.Guid)) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            If (ΕίδουςGUID.HasValue = true) Then
                command.Parameters(0).Value = CType(ΕίδουςGUID.Value,Global.System.Guid)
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
    Partial Public Class ΕίδηΚατηγορίεςTableAdapter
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
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΕίδηΚατηγορίες"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΕίδηΚατηγορίες] WHERE (([id] = @Original_id) AND ((@IsNull_Περιγρα"& _ 
                "φή = 1 AND [Περιγραφή] IS NULL) OR ([Περιγραφή] = @Original_Περιγραφή)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Περιγραφή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΕίδηΚατηγορίες] ([id], [Περιγραφή]) VALUES (@id, @Περιγραφή);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, Περιγραφή FROM ΕίδηΚατηγορίες WHERE (id ="& _ 
                " @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΕίδηΚατηγορίες] SET [id] = @id, [Περιγραφή] = @Περιγραφή WHERE (([id] ="& _ 
                " @Original_id) AND ((@IsNull_Περιγραφή = 1 AND [Περιγραφή] IS NULL) OR ([Περιγρ"& _ 
                "αφή] = @Original_Περιγραφή)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, Περιγραφή FROM ΕίδηΚατηγορίες WHERE ("& _ 
                "id = @id)"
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
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.TortaVex.My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, Περιγραφή"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ΕίδηΚατηγορίες"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As Evteno2DataSet.ΕίδηΚατηγορίεςDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As Evteno2DataSet.ΕίδηΚατηγορίεςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As Evteno2DataSet.ΕίδηΚατηγορίεςDataTable = New Evteno2DataSet.ΕίδηΚατηγορίεςDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As Evteno2DataSet.ΕίδηΚατηγορίεςDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As Evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΕίδηΚατηγορίες")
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
        Public Overloads Overridable Function Update(ByVal id As Global.System.Guid, _
                    ByVal Περιγραφή As String, _
                    ByVal Original_id As Global.System.Guid, _
                    ByVal Original_Περιγραφή As String) As Integer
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
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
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
