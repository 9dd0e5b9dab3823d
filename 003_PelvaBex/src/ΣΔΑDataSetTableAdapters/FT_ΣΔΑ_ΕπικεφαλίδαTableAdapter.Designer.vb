Option Strict Off
Option Explicit On

Namespace ΣΔΑDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class FT_ΣΔΑ_ΕπικεφαλίδαTableAdapter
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
            tableMapping.DataSetTable = "FT_ΣΔΑ_Επικεφαλίδα"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ΦορητόΤερματικόGUID", "ΦορητόΤερματικόGUID")
            tableMapping.ColumnMappings.Add("ΑιτιολογίαΣΔΑ", "ΑιτιολογίαΣΔΑ")
            tableMapping.ColumnMappings.Add("ΠαραστατικάΑριθμοίΑπόΕως", "ΠαραστατικάΑριθμοίΑπόΕως")
            tableMapping.ColumnMappings.Add("Ημερομηνία", "Ημερομηνία")
            tableMapping.ColumnMappings.Add("ΑριθμόςΚυκλοφορίας", "ΑριθμόςΚυκλοφορίας")
            tableMapping.ColumnMappings.Add("ΩραΑποστολής", "ΩραΑποστολής")
            tableMapping.ColumnMappings.Add("ΩραΕπιστροφής", "ΩραΕπιστροφής")
            tableMapping.ColumnMappings.Add("Αριθμός", "Αριθμός")
            tableMapping.ColumnMappings.Add("ΠωλητήςGUID", "ΠωλητήςGUID")
            tableMapping.ColumnMappings.Add("ΑυτοκίνητοGUID", "ΑυτοκίνητοGUID")
            tableMapping.ColumnMappings.Add("ΕνιαίοΑπό", "ΕνιαίοΑπό")
            tableMapping.ColumnMappings.Add("ΕνιαίοΕώς", "ΕνιαίοΕώς")
            tableMapping.ColumnMappings.Add("ΛοιπάΈξοδα", "ΛοιπάΈξοδα")
            tableMapping.ColumnMappings.Add("Ονομα", "Ονομα")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[FT_ΣΔΑ_Επικεφαλίδα] WHERE (([id] = @Original_id) AND ((@IsNull"& _ 
                "_ΦορητόΤερματικόGUID = 1 AND [ΦορητόΤερματικόGUID] IS NULL) OR ([ΦορητόΤερματικόGUID]"& _ 
                " = @Original_ΦορητόΤερματικόGUID)) AND ((@IsNull_Ημερομηνία = 1 AND [Ημερομηνία]"& _ 
                " IS NULL) OR ([Ημερομηνία] = @Original_Ημερομηνία)) AND ((@IsNull_ΑριθμόςΚυκλοφ"& _ 
                "ορίας = 1 AND [ΑριθμόςΚυκλοφορίας] IS NULL) OR ([ΑριθμόςΚυκλοφορίας] = @Original"& _ 
                "_ΑριθμόςΚυκλοφορίας)) AND ((@IsNull_ΩραΑποστολής = 1 AND [ΩραΑποστολής] IS NULL"& _ 
                ") OR ([ΩραΑποστολής] = @Original_ΩραΑποστολής)) AND ((@IsNull_ΩραΕπιστροφής = 1"& _ 
                " AND [ΩραΕπιστροφής] IS NULL) OR ([ΩραΕπιστροφής] = @Original_ΩραΕπιστροφής)) AN"& _ 
                "D ((@IsNull_Αριθμός = 1 AND [Αριθμός] IS NULL) OR ([Αριθμός] = @Original_Αριθμός"& _ 
                ")) AND ((@IsNull_ΠωλητήςGUID = 1 AND [ΠωλητήςGUID] IS NULL) OR ([ΠωλητήςGUID] ="& _ 
                " @Original_ΠωλητήςGUID)) AND ((@IsNull_ΑυτοκίνητοGUID = 1 AND [ΑυτοκίνητοGUID] "& _ 
                "IS NULL) OR ([ΑυτοκίνητοGUID] = @Original_ΑυτοκίνητοGUID)) AND ((@IsNull_ΕνιαίοΑ"& _ 
                "πό = 1 AND [ΕνιαίοΑπό] IS NULL) OR ([ΕνιαίοΑπό] = @Original_ΕνιαίοΑπό)) AND ((@Is"& _ 
                "Null_ΕνιαίοΕώς = 1 AND [ΕνιαίοΕώς] IS NULL) OR ([ΕνιαίοΕώς] = @Original_ΕνιαίοΕώς"& _ 
                ")) AND ((@IsNull_ΛοιπάΈξοδα = 1 AND [ΛοιπάΈξοδα] IS NULL) OR ([ΛοιπάΈξοδα] = @Or"& _ 
                "iginal_ΛοιπάΈξοδα)) AND ((@IsNull_Ονομα = 1 AND [Ονομα] IS NULL) OR ([Ονομα] = @"& _ 
                "Original_Ονομα)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΦορητόΤερματικόGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦορητόΤερματικόGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΦορητόΤερματικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦορητόΤερματικόGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ημερομηνία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ημερομηνία", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑριθμόςΚυκλοφορίας", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΚυκλοφορίας", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑριθμόςΚυκλοφορίας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΚυκλοφορίας", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΩραΑποστολής", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΩραΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΩραΕπιστροφής", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΕπιστροφής", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΩραΕπιστροφής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΕπιστροφής", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΠωλητήςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΠωλητήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑυτοκίνητοGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑυτοκίνητοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕνιαίοΑπό", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΑπό", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕνιαίοΑπό", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΑπό", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕνιαίοΕώς", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΕώς", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕνιαίοΕώς", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΕώς", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΛοιπάΈξοδα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛοιπάΈξοδα", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΛοιπάΈξοδα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛοιπάΈξοδα", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ονομα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ονομα", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ονομα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ονομα", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[FT_ΣΔΑ_Επικεφαλίδα] ([id], [ΦορητόΤερματικόGUID], [ΑιτιολογίαΣ"& _ 
                "ΔΑ], [ΠαραστατικάΑριθμοίΑπόΕως], [Ημερομηνία], [ΑριθμόςΚυκλοφορίας], [ΩραΑποστολ"& _ 
                "ής], [ΩραΕπιστροφής], [Αριθμός], [ΠωλητήςGUID], [ΑυτοκίνητοGUID], [ΕνιαίοΑπό], ["& _ 
                "ΕνιαίοΕώς], [ΛοιπάΈξοδα], [Ονομα]) VALUES (@id, @ΦορητόΤερματικόGUID, @ΑιτιολογίαΣ"& _ 
                "ΔΑ, @ΠαραστατικάΑριθμοίΑπόΕως, @Ημερομηνία, @ΑριθμόςΚυκλοφορίας, @ΩραΑποστολής"& _ 
                ", @ΩραΕπιστροφής, @Αριθμός, @ΠωλητήςGUID, @ΑυτοκίνητοGUID, @ΕνιαίοΑπό, @ΕνιαίοΕ"& _ 
                "ώς, @ΛοιπάΈξοδα, @Ονομα);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, ΦορητόΤε"& _ 
                "ρματικόGUID, ΑιτιολογίαΣΔΑ, ΠαραστατικάΑριθμοίΑπόΕως, Ημερομηνία, ΑριθμόςΚυκλοφ"& _ 
                "ορίας, ΩραΑποστολής, ΩραΕπιστροφής, Αριθμός, ΠωλητήςGUID, ΑυτοκίνητοGUID, ΕνιαίοΑ"& _ 
                "πό, ΕνιαίοΕώς, ΛοιπάΈξοδα, Ονομα FROM FT_ΣΔΑ_Επικεφαλίδα WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦορητόΤερματικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦορητόΤερματικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑιτιολογίαΣΔΑ", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑιτιολογίαΣΔΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικάΑριθμοίΑπόΕως", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικάΑριθμοίΑπόΕως", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΚυκλοφορίας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΚυκλοφορίας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΩραΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΩραΕπιστροφής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΕπιστροφής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕνιαίοΑπό", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΑπό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕνιαίοΕώς", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΕώς", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛοιπάΈξοδα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛοιπάΈξοδα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ονομα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ονομα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[FT_ΣΔΑ_Επικεφαλίδα] SET [id] = @id, [ΦορητόΤερματικόGUID] = @Φορητό"& _ 
                "ΤερματικόGUID, [ΑιτιολογίαΣΔΑ] = @ΑιτιολογίαΣΔΑ, [ΠαραστατικάΑριθμοίΑπόΕως] = @"& _ 
                "ΠαραστατικάΑριθμοίΑπόΕως, [Ημερομηνία] = @Ημερομηνία, [ΑριθμόςΚυκλοφορίας] = @Α"& _ 
                "ριθμόςΚυκλοφορίας, [ΩραΑποστολής] = @ΩραΑποστολής, [ΩραΕπιστροφής] = @ΩραΕπιστ"& _ 
                "ροφής, [Αριθμός] = @Αριθμός, [ΠωλητήςGUID] = @ΠωλητήςGUID, [ΑυτοκίνητοGUID] = @"& _ 
                "ΑυτοκίνητοGUID, [ΕνιαίοΑπό] = @ΕνιαίοΑπό, [ΕνιαίοΕώς] = @ΕνιαίοΕώς, [ΛοιπάΈξοδα"& _ 
                "] = @ΛοιπάΈξοδα, [Ονομα] = @Ονομα WHERE (([id] = @Original_id) AND ((@IsNull_Φο"& _ 
                "ρητόΤερματικόGUID = 1 AND [ΦορητόΤερματικόGUID] IS NULL) OR ([ΦορητόΤερματικόGUI"& _ 
                "D] = @Original_ΦορητόΤερματικόGUID)) AND ((@IsNull_Ημερομηνία = 1 AND [Ημερομηνί"& _ 
                "α] IS NULL) OR ([Ημερομηνία] = @Original_Ημερομηνία)) AND ((@IsNull_ΑριθμόςΚυκλ"& _ 
                "οφορίας = 1 AND [ΑριθμόςΚυκλοφορίας] IS NULL) OR ([ΑριθμόςΚυκλοφορίας] = @Origin"& _ 
                "al_ΑριθμόςΚυκλοφορίας)) AND ((@IsNull_ΩραΑποστολής = 1 AND [ΩραΑποστολής] IS NUL"& _ 
                "L) OR ([ΩραΑποστολής] = @Original_ΩραΑποστολής)) AND ((@IsNull_ΩραΕπιστροφής = "& _ 
                "1 AND [ΩραΕπιστροφής] IS NULL) OR ([ΩραΕπιστροφής] = @Original_ΩραΕπιστροφής)) A"& _ 
                "ND ((@IsNull_Αριθμός = 1 AND [Αριθμός] IS NULL) OR ([Αριθμός] = @Original_Αριθμό"& _ 
                "ς)) AND ((@IsNull_ΠωλητήςGUID = 1 AND [ΠωλητήςGUID] IS NULL) OR ([ΠωλητήςGUID] "& _ 
                "= @Original_ΠωλητήςGUID)) AND ((@IsNull_ΑυτοκίνητοGUID = 1 AND [ΑυτοκίνητοGUID] "& _ 
                "IS NULL) OR ([ΑυτοκίνητοGUID] = @Original_ΑυτοκίνητοGUID)) AND ((@IsNull_ΕνιαίοΑ"& _ 
                "πό = 1 AND [ΕνιαίοΑπό] IS NULL) OR ([ΕνιαίοΑπό] = @Original_ΕνιαίοΑπό)) AND ((@I"& _ 
                "sNull_ΕνιαίοΕώς = 1 AND [ΕνιαίοΕώς] IS NULL) OR ([ΕνιαίοΕώς] = @Original_ΕνιαίοΕ"& _ 
                "ώς)) AND ((@IsNull_ΛοιπάΈξοδα = 1 AND [ΛοιπάΈξοδα] IS NULL) OR ([ΛοιπάΈξοδα] = "& _ 
                "@Original_ΛοιπάΈξοδα)) AND ((@IsNull_Ονομα = 1 AND [Ονομα] IS NULL) OR ([Ονομα] "& _ 
                "= @Original_Ονομα)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, ΦορητόΤερματικόGU"& _ 
                "ID, ΑιτιολογίαΣΔΑ, ΠαραστατικάΑριθμοίΑπόΕως, Ημερομηνία, ΑριθμόςΚυκλοφορίας, ΩραΑ"& _ 
                "ποστολής, ΩραΕπιστροφής, Αριθμός, ΠωλητήςGUID, ΑυτοκίνητοGUID, ΕνιαίοΑπό, ΕνιαίοΕ"& _ 
                "ώς, ΛοιπάΈξοδα, Ονομα FROM FT_ΣΔΑ_Επικεφαλίδα WHERE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦορητόΤερματικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦορητόΤερματικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑιτιολογίαΣΔΑ", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑιτιολογίαΣΔΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικάΑριθμοίΑπόΕως", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικάΑριθμοίΑπόΕως", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΚυκλοφορίας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΚυκλοφορίας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΩραΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΩραΕπιστροφής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΕπιστροφής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕνιαίοΑπό", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΑπό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕνιαίοΕώς", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΕώς", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛοιπάΈξοδα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛοιπάΈξοδα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ονομα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ονομα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΦορητόΤερματικόGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦορητόΤερματικόGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΦορητόΤερματικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦορητόΤερματικόGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ημερομηνία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ημερομηνία", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑριθμόςΚυκλοφορίας", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΚυκλοφορίας", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑριθμόςΚυκλοφορίας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΚυκλοφορίας", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΩραΑποστολής", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΩραΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΩραΕπιστροφής", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΕπιστροφής", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΩραΕπιστροφής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΕπιστροφής", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΠωλητήςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΠωλητήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑυτοκίνητοGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑυτοκίνητοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕνιαίοΑπό", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΑπό", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕνιαίοΑπό", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΑπό", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕνιαίοΕώς", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΕώς", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕνιαίοΕώς", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνιαίοΕώς", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΛοιπάΈξοδα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛοιπάΈξοδα", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΛοιπάΈξοδα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛοιπάΈξοδα", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ονομα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ονομα", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ονομα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ονομα", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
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
            Me._commandCollection(0).CommandText = "SELECT id, ΦορητόΤερματικόGUID, ΑιτιολογίαΣΔΑ, ΠαραστατικάΑριθμοίΑπόΕως, Ημερομη"& _ 
                "νία, ΑριθμόςΚυκλοφορίας, ΩραΑποστολής, ΩραΕπιστροφής, Αριθμός, ΠωλητήςGUID, Αυ"& _ 
                "τοκίνητοGUID, ΕνιαίοΑπό, ΕνιαίοΕώς, ΛοιπάΈξοδα, Ονομα FROM dbo.FT_ΣΔΑ_Επικεφαλίδα"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ΣΔΑDataSet.FT_ΣΔΑ_ΕπικεφαλίδαDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As ΣΔΑDataSet.FT_ΣΔΑ_ΕπικεφαλίδαDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ΣΔΑDataSet.FT_ΣΔΑ_ΕπικεφαλίδαDataTable = New ΣΔΑDataSet.FT_ΣΔΑ_ΕπικεφαλίδαDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ΣΔΑDataSet.FT_ΣΔΑ_ΕπικεφαλίδαDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ΣΔΑDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "FT_ΣΔΑ_Επικεφαλίδα")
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
        Public Overloads Overridable Function Delete(ByVal Original_id As System.Guid, ByVal Original_ΦορητόΤερματικόGUID As Global.System.Nullable(Of System.Guid), ByVal Original_Ημερομηνία As Global.System.Nullable(Of Date), ByVal Original_ΑριθμόςΚυκλοφορίας As String, ByVal Original_ΩραΑποστολής As Global.System.Nullable(Of Date), ByVal Original_ΩραΕπιστροφής As Global.System.Nullable(Of Date), ByVal Original_Αριθμός As Global.System.Nullable(Of Integer), ByVal Original_ΠωλητήςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑυτοκίνητοGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΕνιαίοΑπό As Global.System.Nullable(Of Integer), ByVal Original_ΕνιαίοΕώς As Global.System.Nullable(Of Integer), ByVal Original_ΛοιπάΈξοδα As Global.System.Nullable(Of Single), ByVal Original_Ονομα As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,System.Guid)
            If (Original_ΦορητόΤερματικόGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_ΦορητόΤερματικόGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Original_Ημερομηνία.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Ημερομηνία.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑριθμόςΚυκλοφορίας Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_ΑριθμόςΚυκλοφορίας,String)
            End If
            If (Original_ΩραΑποστολής.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_ΩραΑποστολής.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_ΩραΕπιστροφής.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_ΩραΕπιστροφής.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_Αριθμός.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_Αριθμός.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠωλητήςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_ΠωλητήςGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑυτοκίνητοGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_ΑυτοκίνητοGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕνιαίοΑπό.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_ΕνιαίοΑπό.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕνιαίοΕώς.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_ΕνιαίοΕώς.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_ΛοιπάΈξοδα.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_ΛοιπάΈξοδα.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_Ονομα Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_Ονομα,String)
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
        Public Overloads Overridable Function Insert(ByVal id As System.Guid, ByVal ΦορητόΤερματικόGUID As Global.System.Nullable(Of System.Guid), ByVal ΑιτιολογίαΣΔΑ As String, ByVal ΠαραστατικάΑριθμοίΑπόΕως As String, ByVal Ημερομηνία As Global.System.Nullable(Of Date), ByVal ΑριθμόςΚυκλοφορίας As String, ByVal ΩραΑποστολής As Global.System.Nullable(Of Date), ByVal ΩραΕπιστροφής As Global.System.Nullable(Of Date), ByVal Αριθμός As Global.System.Nullable(Of Integer), ByVal ΠωλητήςGUID As Global.System.Nullable(Of System.Guid), ByVal ΑυτοκίνητοGUID As Global.System.Nullable(Of System.Guid), ByVal ΕνιαίοΑπό As Global.System.Nullable(Of Integer), ByVal ΕνιαίοΕώς As Global.System.Nullable(Of Integer), ByVal ΛοιπάΈξοδα As Global.System.Nullable(Of Single), ByVal Ονομα As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            If (ΦορητόΤερματικόGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ΦορητόΤερματικόGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ΑιτιολογίαΣΔΑ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ΑιτιολογίαΣΔΑ,String)
            End If
            If (ΠαραστατικάΑριθμοίΑπόΕως Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ΠαραστατικάΑριθμοίΑπόΕως,String)
            End If
            If (Ημερομηνία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Ημερομηνία.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΑριθμόςΚυκλοφορίας Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ΑριθμόςΚυκλοφορίας,String)
            End If
            If (ΩραΑποστολής.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΩραΑποστολής.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΩραΕπιστροφής.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΩραΕπιστροφής.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Αριθμός.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΠωλητήςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΠωλητήςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ΑυτοκίνητοGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ΑυτοκίνητοGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ΕνιαίοΑπό.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ΕνιαίοΑπό.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ΕνιαίοΕώς.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ΕνιαίοΕώς.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΛοιπάΈξοδα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ΛοιπάΈξοδα.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Ονομα Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Ονομα,String)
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
        Public Overloads Overridable Function Update(ByVal id As System.Guid, ByVal ΦορητόΤερματικόGUID As Global.System.Nullable(Of System.Guid), ByVal ΑιτιολογίαΣΔΑ As String, ByVal ΠαραστατικάΑριθμοίΑπόΕως As String, ByVal Ημερομηνία As Global.System.Nullable(Of Date), ByVal ΑριθμόςΚυκλοφορίας As String, ByVal ΩραΑποστολής As Global.System.Nullable(Of Date), ByVal ΩραΕπιστροφής As Global.System.Nullable(Of Date), ByVal Αριθμός As Global.System.Nullable(Of Integer), ByVal ΠωλητήςGUID As Global.System.Nullable(Of System.Guid), ByVal ΑυτοκίνητοGUID As Global.System.Nullable(Of System.Guid), ByVal ΕνιαίοΑπό As Global.System.Nullable(Of Integer), ByVal ΕνιαίοΕώς As Global.System.Nullable(Of Integer), ByVal ΛοιπάΈξοδα As Global.System.Nullable(Of Single), ByVal Ονομα As String, ByVal Original_id As System.Guid, ByVal Original_ΦορητόΤερματικόGUID As Global.System.Nullable(Of System.Guid), ByVal Original_Ημερομηνία As Global.System.Nullable(Of Date), ByVal Original_ΑριθμόςΚυκλοφορίας As String, ByVal Original_ΩραΑποστολής As Global.System.Nullable(Of Date), ByVal Original_ΩραΕπιστροφής As Global.System.Nullable(Of Date), ByVal Original_Αριθμός As Global.System.Nullable(Of Integer), ByVal Original_ΠωλητήςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑυτοκίνητοGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΕνιαίοΑπό As Global.System.Nullable(Of Integer), ByVal Original_ΕνιαίοΕώς As Global.System.Nullable(Of Integer), ByVal Original_ΛοιπάΈξοδα As Global.System.Nullable(Of Single), ByVal Original_Ονομα As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
            If (ΦορητόΤερματικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ΦορητόΤερματικόGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ΑιτιολογίαΣΔΑ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ΑιτιολογίαΣΔΑ,String)
            End If
            If (ΠαραστατικάΑριθμοίΑπόΕως Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ΠαραστατικάΑριθμοίΑπόΕως,String)
            End If
            If (Ημερομηνία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Ημερομηνία.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΑριθμόςΚυκλοφορίας Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(ΑριθμόςΚυκλοφορίας,String)
            End If
            If (ΩραΑποστολής.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ΩραΑποστολής.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΩραΕπιστροφής.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ΩραΕπιστροφής.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Αριθμός.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΠωλητήςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ΠωλητήςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ΑυτοκίνητοGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ΑυτοκίνητοGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ΕνιαίοΑπό.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ΕνιαίοΑπό.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ΕνιαίοΕώς.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ΕνιαίοΕώς.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΛοιπάΈξοδα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ΛοιπάΈξοδα.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Ονομα Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Ονομα,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_id,System.Guid)
            If (Original_ΦορητόΤερματικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_ΦορητόΤερματικόGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Original_Ημερομηνία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_Ημερομηνία.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑριθμόςΚυκλοφορίας Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_ΑριθμόςΚυκλοφορίας,String)
            End If
            If (Original_ΩραΑποστολής.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_ΩραΑποστολής.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_ΩραΕπιστροφής.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_ΩραΕπιστροφής.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_Αριθμός.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_Αριθμός.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠωλητήςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_ΠωλητήςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑυτοκίνητοGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_ΑυτοκίνητοGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕνιαίοΑπό.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_ΕνιαίοΑπό.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕνιαίοΕώς.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_ΕνιαίοΕώς.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_ΛοιπάΈξοδα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_ΛοιπάΈξοδα.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_Ονομα Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_Ονομα,String)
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
        Public Overloads Overridable Function Update(ByVal ΦορητόΤερματικόGUID As Global.System.Nullable(Of System.Guid), ByVal ΑιτιολογίαΣΔΑ As String, ByVal ΠαραστατικάΑριθμοίΑπόΕως As String, ByVal Ημερομηνία As Global.System.Nullable(Of Date), ByVal ΑριθμόςΚυκλοφορίας As String, ByVal ΩραΑποστολής As Global.System.Nullable(Of Date), ByVal ΩραΕπιστροφής As Global.System.Nullable(Of Date), ByVal Αριθμός As Global.System.Nullable(Of Integer), ByVal ΠωλητήςGUID As Global.System.Nullable(Of System.Guid), ByVal ΑυτοκίνητοGUID As Global.System.Nullable(Of System.Guid), ByVal ΕνιαίοΑπό As Global.System.Nullable(Of Integer), ByVal ΕνιαίοΕώς As Global.System.Nullable(Of Integer), ByVal ΛοιπάΈξοδα As Global.System.Nullable(Of Single), ByVal Ονομα As String, ByVal Original_id As System.Guid, ByVal Original_ΦορητόΤερματικόGUID As Global.System.Nullable(Of System.Guid), ByVal Original_Ημερομηνία As Global.System.Nullable(Of Date), ByVal Original_ΑριθμόςΚυκλοφορίας As String, ByVal Original_ΩραΑποστολής As Global.System.Nullable(Of Date), ByVal Original_ΩραΕπιστροφής As Global.System.Nullable(Of Date), ByVal Original_Αριθμός As Global.System.Nullable(Of Integer), ByVal Original_ΠωλητήςGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑυτοκίνητοGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΕνιαίοΑπό As Global.System.Nullable(Of Integer), ByVal Original_ΕνιαίοΕώς As Global.System.Nullable(Of Integer), ByVal Original_ΛοιπάΈξοδα As Global.System.Nullable(Of Single), ByVal Original_Ονομα As String) As Integer
            Return Me.Update(Original_id, ΦορητόΤερματικόGUID, ΑιτιολογίαΣΔΑ, ΠαραστατικάΑριθμοίΑπόΕως, Ημερομηνία, ΑριθμόςΚυκλοφορίας, ΩραΑποστολής, ΩραΕπιστροφής, Αριθμός, ΠωλητήςGUID, ΑυτοκίνητοGUID, ΕνιαίοΑπό, ΕνιαίοΕώς, ΛοιπάΈξοδα, Ονομα, Original_id, Original_ΦορητόΤερματικόGUID, Original_Ημερομηνία, Original_ΑριθμόςΚυκλοφορίας, Original_ΩραΑποστολής, Original_ΩραΕπιστροφής, Original_Αριθμός, Original_ΠωλητήςGUID, Original_ΑυτοκίνητοGUID, Original_ΕνιαίοΑπό, Original_ΕνιαίοΕώς, Original_ΛοιπάΈξοδα, Original_Ονομα)
        End Function
    End Class
    
End Namespace
