Option Strict Off
Option Explicit On

Namespace ΑΑΔΕ_πινακεςDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter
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
            tableMapping.DataSetTable = "ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("ΕιδώνΛογιστικήΟμάδαGUID", "ΕιδώνΛογιστικήΟμάδαGUID")
            tableMapping.ColumnMappings.Add("ΚατηγορίαΦορολογίαςGUID", "ΚατηγορίαΦορολογίαςGUID")
            tableMapping.ColumnMappings.Add("ΜοντέλοΣύνδεσηςΓΛGUID", "ΜοντέλοΣύνδεσηςΓΛGUID")
            tableMapping.ColumnMappings.Add("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΚρατήσεις", "ΑΑΔΕΚρατήσεις")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΕπιβαρύνσεις", "ΑΑΔΕΕπιβαρύνσεις")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΧαρτόσημο", "ΑΑΔΕΧαρτόσημο")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΤέλος", "ΑΑΔΕΤέλος")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2", "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2")
            tableMapping.ColumnMappings.Add("ΑΑΔΕτύποςΓραμμής", "ΑΑΔΕτύποςΓραμμής")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων] WHERE (([id] = @Original_id) AND ([LastUpdate] = @Original_LastUpdate) "& _ 
                "AND ((@IsNull_ΕιδώνΛογιστικήΟμάδαGUID = 1 AND [ΕιδώνΛογιστικήΟμάδαGUID] IS NULL) OR ([ΕιδώνΛογιστικήΟμάδαGUID] = @Original_ΕιδώνΛογιστικήΟμάδαGUID)) "& _ 
                "AND ((@IsNull_ΚατηγορίαΦορολογίαςGUID = 1 AND [ΚατηγορίαΦορολογίαςGUID] IS NULL) OR ([ΚατηγορίαΦορολογίαςGUID] = @Original_ΚατηγορίαΦορολογίαςGUID)) "& _ 
                "AND ((@IsNull_ΜοντέλοΣύνδεσηςΓΛGUID = 1 AND [ΜοντέλοΣύνδεσηςΓΛGUID] IS NULL) OR ([ΜοντέλοΣύνδεσηςΓΛGUID] = @Original_ΜοντέλοΣύνδεσηςΓΛGUID)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΚατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΚατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων] ([id], [LastUpdate], [ΕιδώνΛογιστικήΟμάδαGUID], [ΚατηγορίαΦορολογίαςGUID], [ΜοντέλοΣύνδεσηςΓΛGUID], "& _ 
                "[ΑΑΔΕκωδικόςΕίδουςΠαραστατικού], [ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων], [ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων], [ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ], "& _ 
                "[ΑΑΔΕΚρατήσεις], [ΑΑΔΕΕπιβαρύνσεις], [ΑΑΔΕΧαρτόσημο], [ΑΑΔΕΤέλος], [ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2], [ΑΑΔΕτύποςΓραμμής]) "& _ 
                "VALUES (@id, @LastUpdate, @ΕιδώνΛογιστικήΟμάδαGUID, @ΚατηγορίαΦορολογίαςGUID, @ΜοντέλοΣύνδεσηςΓΛGUID, @ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, "& _ 
                "@ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, @ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, @ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, @ΑΑΔΕΚρατήσεις, @ΑΑΔΕΕπιβαρύνσεις, "& _ 
                "@ΑΑΔΕΧαρτόσημο, @ΑΑΔΕΤέλος, @ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, @ΑΑΔΕτύποςΓραμμής);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SELECT id, LastUpdate, ΕιδώνΛογιστικήΟμάδαGUID, ΚατηγορίαΦορολογίαςGUID, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, "& _ 
                "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, ΑΑΔΕΚρατήσεις, ΑΑΔΕΕπιβαρύνσεις, "& _ 
                "ΑΑΔΕΧαρτόσημο, ΑΑΔΕΤέλος, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, ΑΑΔΕτύποςΓραμμής FROM ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚρατήσεις", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚρατήσεις", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΕπιβαρύνσεις", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΕπιβαρύνσεις", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΧαρτόσημο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΧαρτόσημο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΤέλος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤέλος", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕτύποςΓραμμής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕτύποςΓραμμής", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων] SET [id] = @id, [LastUpdate] = @LastUpdate, [ΕιδώνΛογιστικήΟμάδαGUID] = @ΕιδώνΛογιστικήΟμάδαGUID, "& _ 
                "[ΚατηγορίαΦορολογίαςGUID] = @ΚατηγορίαΦορολογίαςGUID, [ΜοντέλοΣύνδεσηςΓΛGUID] = @ΜοντέλοΣύνδεσηςΓΛGUID, "& _ 
                "[ΑΑΔΕκωδικόςΕίδουςΠαραστατικού] = @ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, [ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων] = @ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, "& _ 
                "[ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων] = @ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, [ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ] = @ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, "& _ 
                "[ΑΑΔΕΚρατήσεις] = @ΑΑΔΕΚρατήσεις, [ΑΑΔΕΕπιβαρύνσεις] = @ΑΑΔΕΕπιβαρύνσεις, [ΑΑΔΕΧαρτόσημο] = @ΑΑΔΕΧαρτόσημο, [ΑΑΔΕΤέλος] = @ΑΑΔΕΤέλος, "& _ 
                "[ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2] = @ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, [ΑΑΔΕτύποςΓραμμής] = @ΑΑΔΕτύποςΓραμμής "& _ 
                "WHERE (([id] = @Original_id) AND ([LastUpdate] = @Original_LastUpdate) "& _ 
                "AND ((@IsNull_ΕιδώνΛογιστικήΟμάδαGUID = 1 AND [ΕιδώνΛογιστικήΟμάδαGUID] IS NULL) OR ([ΕιδώνΛογιστικήΟμάδαGUID] = @Original_ΕιδώνΛογιστικήΟμάδαGUID)) "& _ 
                "AND ((@IsNull_ΚατηγορίαΦορολογίαςGUID = 1 AND [ΚατηγορίαΦορολογίαςGUID] IS NULL) OR ([ΚατηγορίαΦορολογίαςGUID] = @Original_ΚατηγορίαΦορολογίαςGUID)) "& _ 
                "AND ((@IsNull_ΜοντέλοΣύνδεσηςΓΛGUID = 1 AND [ΜοντέλοΣύνδεσηςΓΛGUID] IS NULL) OR ([ΜοντέλοΣύνδεσηςΓΛGUID] = @Original_ΜοντέλοΣύνδεσηςΓΛGUID)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SELECT id, LastUpdate, ΕιδώνΛογιστικήΟμάδαGUID, ΚατηγορίαΦορολογίαςGUID, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, "& _ 
                "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, ΑΑΔΕΚρατήσεις, ΑΑΔΕΕπιβαρύνσεις, "& _ 
                "ΑΑΔΕΧαρτόσημο, ΑΑΔΕΤέλος, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, ΑΑΔΕτύποςΓραμμής FROM ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων WHERE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚρατήσεις", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚρατήσεις", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΕπιβαρύνσεις", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΕπιβαρύνσεις", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΧαρτόσημο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΧαρτόσημο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΤέλος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤέλος", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕτύποςΓραμμής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕτύποςΓραμμής", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΚατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΚατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.Evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, LastUpdate, ΕιδώνΛογιστικήΟμάδαGUID, ΚατηγορίαΦορολογίαςGUID, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, ΑΑΔΕΚρατήσεις, ΑΑΔΕΕπιβαρύνσεις, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         ΑΑΔΕΧαρτόσημο, ΑΑΔΕΤέλος, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, ΑΑΔΕτύποςΓραμμής"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable = New ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ΑΑΔΕ_πινακεςDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων")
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
        Public Overloads Overridable Function Delete(ByVal Original_id As System.Guid, ByVal Original_LastUpdate As Date, ByVal Original_ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΚατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of Global.System.Guid)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,System.Guid)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_LastUpdate,Date)
            If (Original_ΕιδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_ΕιδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Original_ΚατηγορίαΦορολογίαςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_ΚατηγορίαΦορολογίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜοντέλοΣύνδεσηςΓΛGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_ΜοντέλοΣύνδεσηςΓΛGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Insert(ByVal id As System.Guid, ByVal LastUpdate As Date, ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΚατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ As String, ByVal ΑΑΔΕΚρατήσεις As String, ByVal ΑΑΔΕΕπιβαρύνσεις As String, ByVal ΑΑΔΕΧαρτόσημο As String, ByVal ΑΑΔΕΤέλος As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 As String, ByVal ΑΑΔΕτύποςΓραμμής As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(LastUpdate,Date)
            If (ΕιδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ΕιδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ΚατηγορίαΦορολογίαςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ΚατηγορίαΦορολογίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ΜοντέλοΣύνδεσηςΓΛGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ΜοντέλοΣύνδεσηςΓΛGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕκωδικόςΕίδουςΠαραστατικού Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ΑΑΔΕκωδικόςΕίδουςΠαραστατικού,String)
            End If
            If (ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων,String)
            End If
            If (ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων,String)
            End If
            If (ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ,String)
            End If
            If (ΑΑΔΕΚρατήσεις Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΑΑΔΕΚρατήσεις,String)
            End If
            If (ΑΑΔΕΕπιβαρύνσεις Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ΑΑΔΕΕπιβαρύνσεις,String)
            End If
            If (ΑΑΔΕΧαρτόσημο Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ΑΑΔΕΧαρτόσημο,String)
            End If
            If (ΑΑΔΕΤέλος Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ΑΑΔΕΤέλος,String)
            End If
            If (ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2,String)
            End If
            If (ΑΑΔΕτύποςΓραμμής Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ΑΑΔΕτύποςΓραμμής,String)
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
        Public Overloads Overridable Function Update(ByVal id As System.Guid, ByVal LastUpdate As Date, ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΚατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ As String, ByVal ΑΑΔΕΚρατήσεις As String, ByVal ΑΑΔΕΕπιβαρύνσεις As String, ByVal ΑΑΔΕΧαρτόσημο As String, ByVal ΑΑΔΕΤέλος As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 As String, ByVal ΑΑΔΕτύποςΓραμμής As String, ByVal Original_id As System.Guid, ByVal Original_LastUpdate As Date, ByVal Original_ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΚατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of Global.System.Guid)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(LastUpdate,Date)
            If (ΕιδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ΕιδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ΚατηγορίαΦορολογίαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ΚατηγορίαΦορολογίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ΜοντέλοΣύνδεσηςΓΛGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(ΜοντέλοΣύνδεσηςΓΛGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕκωδικόςΕίδουςΠαραστατικού Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(ΑΑΔΕκωδικόςΕίδουςΠαραστατικού,String)
            End If
            If (ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων,String)
            End If
            If (ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων,String)
            End If
            If (ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ,String)
            End If
            If (ΑΑΔΕΚρατήσεις Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ΑΑΔΕΚρατήσεις,String)
            End If
            If (ΑΑΔΕΕπιβαρύνσεις Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ΑΑΔΕΕπιβαρύνσεις,String)
            End If
            If (ΑΑΔΕΧαρτόσημο Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ΑΑΔΕΧαρτόσημο,String)
            End If
            If (ΑΑΔΕΤέλος Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ΑΑΔΕΤέλος,String)
            End If
            If (ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2,String)
            End If
            If (ΑΑΔΕτύποςΓραμμής Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(ΑΑΔΕτύποςΓραμμής,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_id,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_LastUpdate,Date)
            If (Original_ΕιδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_ΕιδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_ΚατηγορίαΦορολογίαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_ΚατηγορίαΦορολογίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜοντέλοΣύνδεσηςΓΛGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_ΜοντέλοΣύνδεσηςΓΛGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update(ByVal LastUpdate As Date, ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΚατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ As String, ByVal ΑΑΔΕΚρατήσεις As String, ByVal ΑΑΔΕΕπιβαρύνσεις As String, ByVal ΑΑΔΕΧαρτόσημο As String, ByVal ΑΑΔΕΤέλος As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 As String, ByVal ΑΑΔΕτύποςΓραμμής As String, ByVal Original_id As System.Guid, ByVal Original_LastUpdate As Date, ByVal Original_ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΚατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of Global.System.Guid)) As Integer
            Return Me.Update(Original_id, LastUpdate, ΕιδώνΛογιστικήΟμάδαGUID, ΚατηγορίαΦορολογίαςGUID, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, ΑΑΔΕΚρατήσεις, ΑΑΔΕΕπιβαρύνσεις, ΑΑΔΕΧαρτόσημο, ΑΑΔΕΤέλος, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, ΑΑΔΕτύποςΓραμμής, Original_id, Original_LastUpdate, Original_ΕιδώνΛογιστικήΟμάδαGUID, Original_ΚατηγορίαΦορολογίαςGUID, Original_ΜοντέλοΣύνδεσηςΓΛGUID)
        End Function
    End Class
    
End Namespace
