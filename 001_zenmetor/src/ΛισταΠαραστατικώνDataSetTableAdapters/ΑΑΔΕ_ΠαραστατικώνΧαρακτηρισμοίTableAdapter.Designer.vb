Namespace ΛισταΠαραστατικώνDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter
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
            tableMapping.DataSetTable = "ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("ΠαραστατικόGUID", "ΠαραστατικόGUID")
            tableMapping.ColumnMappings.Add("ειδώνΛογιστικήΟμάδαGUID", "ειδώνΛογιστικήΟμάδαGUID")
            tableMapping.ColumnMappings.Add("κατηγορίαΦορολογίαςGUID", "κατηγορίαΦορολογίαςGUID")
            tableMapping.ColumnMappings.Add("μοντέλοςΣύνδεσηςGUID", "μοντέλοςΣύνδεσηςGUID")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί] WHERE (([id] = @Original_id) AND ([Las"& _ 
                "tUpdate] = @Original_LastUpdate) AND ((@IsNull_ΠαραστατικόGUID = 1 AND [Παραστατ"& _ 
                "ικόGUID] IS NULL) OR ([ΠαραστατικόGUID] = @Original_ΠαραστατικόGUID)) AND ((@IsN"& _ 
                "ull_ειδώνΛογιστικήΟμάδαGUID = 1 AND [ειδώνΛογιστικήΟμάδαGUID] IS NULL) OR ([ειδώ"& _ 
                "νΛογιστικήΟμάδαGUID] = @Original_ειδώνΛογιστικήΟμάδαGUID)) AND ((@IsNull_κατηγορ"& _ 
                "ίαΦορολογίαςGUID = 1 AND [κατηγορίαΦορολογίαςGUID] IS NULL) OR ([κατηγορίαΦορολ"& _ 
                "ογίαςGUID] = @Original_κατηγορίαΦορολογίαςGUID)) AND ((@IsNull_μοντέλοςΣύνδεσηςG"& _ 
                "UID = 1 AND [μοντέλοςΣύνδεσηςGUID] IS NULL) OR ([μοντέλοςΣύνδεσηςGUID] = @Origin"& _ 
                "al_μοντέλοςΣύνδεσηςGUID)) AND ((@IsNull_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού = 1 AND ["& _ 
                "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού] IS NULL) OR ([ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού] = @"& _ 
                "Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού)) AND ((@IsNull_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕ"& _ 
                "σόδωνΕξόδων = 1 AND [ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων] IS NULL) OR ([ΑΑΔΕΚω"& _ 
                "δικόςΧαρακτηρισμούΕσόδωνΕξόδων] = @Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδω"& _ 
                "ν)) AND ((@IsNull_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID = 1 AND [ΑΑΔΕΤύποςΧαρακ"& _ 
                "τηρισμούΕσόδωνΕξόδωνGUID] IS NULL) OR ([ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID]"& _ 
                " = @Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΠαραστατικόGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΠαραστατικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_κατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "κατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_κατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "κατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_μοντέλοςΣύνδεσηςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "μοντέλοςΣύνδεσηςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_μοντέλοςΣύνδεσηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "μοντέλοςΣύνδεσηςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί] ([id], [LastUpdate], [ΠαραστατικόGUI"& _ 
                "D], [ειδώνΛογιστικήΟμάδαGUID], [κατηγορίαΦορολογίαςGUID], [μοντέλοςΣύνδεσηςGUI"& _ 
                "D], [ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού], [ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων], ["& _ 
                "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID]) VALUES (@id, @LastUpdate, @ΠαραστατικόG"& _ 
                "UID, @ειδώνΛογιστικήΟμάδαGUID, @κατηγορίαΦορολογίαςGUID, @μοντέλοςΣύνδεσηςGUID,"& _ 
                " @ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού, @ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, @ΑΑΔΕΤύ"& _ 
                "ποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, LastUpdate, Π"& _ 
                "αραστατικόGUID, ειδώνΛογιστικήΟμάδαGUID, κατηγορίαΦορολογίαςGUID, μοντέλοςΣύνδε"& _ 
                "σηςGUID, ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, "& _ 
                "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID FROM ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί WHER"& _ 
                "E (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@κατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "κατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@μοντέλοςΣύνδεσηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "μοντέλοςΣύνδεσηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί] SET [id] = @id, [LastUpdate] = @LastUpdate,"& _ 
                " [ΠαραστατικόGUID] = @ΠαραστατικόGUID, [ειδώνΛογιστικήΟμάδαGUID] = @ειδώνΛογιστι"& _ 
                "κήΟμάδαGUID, [κατηγορίαΦορολογίαςGUID] = @κατηγορίαΦορολογίαςGUID, [μοντέλοςΣύνδ"& _ 
                "εσηςGUID] = @μοντέλοςΣύνδεσηςGUID, [ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού] = @ΑΑΔΕΚωδι"& _ 
                "κόςΕίδουςΠαραστατικού, [ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων] = @ΑΑΔΕΚωδικόςΧ"& _ 
                "αρακτηρισμούΕσόδωνΕξόδων, [ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID] = @ΑΑΔΕΤύπο"& _ 
                "ςΧαρακτηρισμούΕσόδωνΕξόδωνGUID WHERE (([id] = @Original_id) AND ([LastUpdate] = "& _ 
                "@Original_LastUpdate) AND ((@IsNull_ΠαραστατικόGUID = 1 AND [ΠαραστατικόGUID] IS"& _ 
                " NULL) OR ([ΠαραστατικόGUID] = @Original_ΠαραστατικόGUID)) AND ((@IsNull_ειδώνΛο"& _ 
                "γιστικήΟμάδαGUID = 1 AND [ειδώνΛογιστικήΟμάδαGUID] IS NULL) OR ([ειδώνΛογιστική"& _ 
                "ΟμάδαGUID] = @Original_ειδώνΛογιστικήΟμάδαGUID)) AND ((@IsNull_κατηγορίαΦορολογ"& _ 
                "ίαςGUID = 1 AND [κατηγορίαΦορολογίαςGUID] IS NULL) OR ([κατηγορίαΦορολογίαςGUID]"& _ 
                " = @Original_κατηγορίαΦορολογίαςGUID)) AND ((@IsNull_μοντέλοςΣύνδεσηςGUID = 1 A"& _ 
                "ND [μοντέλοςΣύνδεσηςGUID] IS NULL) OR ([μοντέλοςΣύνδεσηςGUID] = @Original_μοντέλ"& _ 
                "οςΣύνδεσηςGUID)) AND ((@IsNull_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού = 1 AND [ΑΑΔΕΚωδι"& _ 
                "κόςΕίδουςΠαραστατικού] IS NULL) OR ([ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού] = @Original"& _ 
                "_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού)) AND ((@IsNull_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξ"& _ 
                "όδων = 1 AND [ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων] IS NULL) OR ([ΑΑΔΕΚωδικόςΧ"& _ 
                "αρακτηρισμούΕσόδωνΕξόδων] = @Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων)) AN"& _ 
                "D ((@IsNull_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID = 1 AND [ΑΑΔΕΤύποςΧαρακτηρισ"& _ 
                "μούΕσόδωνΕξόδωνGUID] IS NULL) OR ([ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID] = @"& _ 
                "Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, LastUp"& _ 
                "date, ΠαραστατικόGUID, ειδώνΛογιστικήΟμάδαGUID, κατηγορίαΦορολογίαςGUID, μοντέλο"& _ 
                "ςΣύνδεσηςGUID, ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕ"& _ 
                "ξόδων, ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID FROM ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμ"& _ 
                "οί WHERE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@κατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "κατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@μοντέλοςΣύνδεσηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "μοντέλοςΣύνδεσηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΠαραστατικόGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΠαραστατικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ειδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_κατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "κατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_κατηγορίαΦορολογίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "κατηγορίαΦορολογίαςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_μοντέλοςΣύνδεσηςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "μοντέλοςΣύνδεσηςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_μοντέλοςΣύνδεσηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "μοντέλοςΣύνδεσηςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.zenmetor.My.MySettings.Default.Evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, LastUpdate, ΠαραστατικόGUID, ειδώνΛογιστικήΟμάδαGUID, κατηγορίαΦορολογίαςGUID, μοντέλοςΣύνδεσηςGUID, ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        id, LastUpdate, ΠαραστατικόGUID, ειδώνΛογιστικήΟμάδαGUID, κατηγορίαΦορολογίαςGUID, μοντέλοςΣύνδεσηςGUID, ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (ΠαραστατικόGUID = @ΠαραστατικόGUID)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable = New ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_ΠαραστατικόGUID(ByVal dataTable As ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable, ByVal ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_ΠαραστατικόGUID(ByVal ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid)) As ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable = New ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ΛισταΠαραστατικώνDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί")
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
        Public Overloads Overridable Function Delete(ByVal Original_id As System.Guid, ByVal Original_LastUpdate As Date, ByVal Original_ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ειδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of System.Guid), ByVal Original_κατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_μοντέλοςΣύνδεσηςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID As Global.System.Nullable(Of System.Guid)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,System.Guid)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_LastUpdate,Date)
            If (Original_ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Original_ειδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_ειδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Original_κατηγορίαΦορολογίαςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_κατηγορίαΦορολογίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Original_μοντέλοςΣύνδεσηςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_μοντέλοςΣύνδεσηςGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Insert(ByVal id As System.Guid, ByVal LastUpdate As Date, ByVal ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid), ByVal ειδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of System.Guid), ByVal κατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of System.Guid), ByVal μοντέλοςΣύνδεσηςGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID As Global.System.Nullable(Of System.Guid)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(LastUpdate,Date)
            If (ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ειδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ειδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (κατηγορίαΦορολογίαςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(κατηγορίαΦορολογίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (μοντέλοςΣύνδεσηςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(μοντέλοςΣύνδεσηςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update(ByVal id As System.Guid, ByVal LastUpdate As Date, ByVal ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid), ByVal ειδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of System.Guid), ByVal κατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of System.Guid), ByVal μοντέλοςΣύνδεσηςGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID As Global.System.Nullable(Of System.Guid), ByVal Original_id As System.Guid, ByVal Original_LastUpdate As Date, ByVal Original_ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ειδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of System.Guid), ByVal Original_κατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_μοντέλοςΣύνδεσηςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID As Global.System.Nullable(Of System.Guid)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(LastUpdate,Date)
            If (ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ειδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ειδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (κατηγορίαΦορολογίαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(κατηγορίαΦορολογίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (μοντέλοςΣύνδεσηςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(μοντέλοςΣύνδεσηςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Original_id,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_LastUpdate,Date)
            If (Original_ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_ειδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_ειδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_κατηγορίαΦορολογίαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_κατηγορίαΦορολογίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_μοντέλοςΣύνδεσηςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_μοντέλοςΣύνδεσηςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update(ByVal LastUpdate As Date, ByVal ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid), ByVal ειδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of System.Guid), ByVal κατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of System.Guid), ByVal μοντέλοςΣύνδεσηςGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID As Global.System.Nullable(Of System.Guid), ByVal Original_id As System.Guid, ByVal Original_LastUpdate As Date, ByVal Original_ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ειδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of System.Guid), ByVal Original_κατηγορίαΦορολογίαςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_μοντέλοςΣύνδεσηςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID As Global.System.Nullable(Of System.Guid)) As Integer
            Return Me.Update(Original_id, LastUpdate, ΠαραστατικόGUID, ειδώνΛογιστικήΟμάδαGUID, κατηγορίαΦορολογίαςGUID, μοντέλοςΣύνδεσηςGUID, ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID, Original_id, Original_LastUpdate, Original_ΠαραστατικόGUID, Original_ειδώνΛογιστικήΟμάδαGUID, Original_κατηγορίαΦορολογίαςGUID, Original_μοντέλοςΣύνδεσηςGUID, Original_ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού, Original_ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, Original_ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID)
        End Function
    End Class
    
End Namespace
