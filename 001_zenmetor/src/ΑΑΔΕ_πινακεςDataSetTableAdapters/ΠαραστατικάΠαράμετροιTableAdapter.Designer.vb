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
    Public Class ΠαραστατικάΠαράμετροιTableAdapter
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
            tableMapping.DataSetTable = "ΠαραστατικάΠαράμετροι"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("ΕναλΠεριγραφή", "ΕναλΠεριγραφή")
            tableMapping.ColumnMappings.Add("Ανενεργό", "Ανενεργό")
            tableMapping.ColumnMappings.Add("Εκτύπωση", "Εκτύπωση")
            tableMapping.ColumnMappings.Add("ΓΓΠΣΣειράΘεώρησης", "ΓΓΠΣΣειράΘεώρησης")
            tableMapping.ColumnMappings.Add("ΟμάδαΠαραστατικώνGUID", "ΟμάδαΠαραστατικώνGUID")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΣκοπόςΔιακίνησης", "ΑΑΔΕΣκοπόςΔιακίνησης")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΚωδικόςΥποκαταστήματος", "ΑΑΔΕΚωδικόςΥποκαταστήματος")
            tableMapping.ColumnMappings.Add("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΕνέργεια", "ΑΑΔΕΕνέργεια")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΑυτοπαράδοση", "ΑΑΔΕΑυτοπαράδοση")
            tableMapping.ColumnMappings.Add("ΜοντέλοΣύνδεσηςΓΛGUID", "ΜοντέλοΣύνδεσηςΓΛGUID")
            tableMapping.ColumnMappings.Add("ΑΑΔΕΑυτοτιμολόγιση", "ΑΑΔΕΑυτοτιμολόγιση")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΠαραστατικάΠαράμετροι] WHERE (([id] = @Original_id) AND ((@IsNull_Κωδικός = 1 AND [Κωδικός] IS NULL) OR ([Κωδικός] = @Original_Κωδικός)) "& _ 
                "AND ((@IsNull_Περιγραφή = 1 AND [Περιγραφή] IS NULL) OR ([Περιγραφή] = @Original_Περιγραφή)) "& _ 
                "AND ((@IsNull_Ανενεργό = 1 AND [Ανενεργό] IS NULL) OR ([Ανενεργό] = @Original_Ανενεργό)) "& _ 
                "AND ((@IsNull_Εκτύπωση = 1 AND [Εκτύπωση] IS NULL) OR ([Εκτύπωση] = @Original_Εκτύπωση)) "& _ 
                "AND ((@IsNull_ΟμάδαΠαραστατικώνGUID = 1 AND [ΟμάδαΠαραστατικώνGUID] IS NULL) OR ([ΟμάδαΠαραστατικώνGUID] = @Original_ΟμάδαΠαραστατικώνGUID)) "& _ 
                "AND ((@IsNull_ΑΑΔΕΑυτοπαράδοση = 1 AND [ΑΑΔΕΑυτοπαράδοση] IS NULL) OR ([ΑΑΔΕΑυτοπαράδοση] = @Original_ΑΑΔΕΑυτοπαράδοση)) "& _ 
                "AND ((@IsNull_ΜοντέλοΣύνδεσηςΓΛGUID = 1 AND [ΜοντέλοΣύνδεσηςΓΛGUID] IS NULL) OR ([ΜοντέλοΣύνδεσηςΓΛGUID] = @Original_ΜοντέλοΣύνδεσηςΓΛGUID)) "& _ 
                "AND ((@IsNull_ΑΑΔΕΑυτοτιμολόγιση = 1 AND [ΑΑΔΕΑυτοτιμολόγιση] IS NULL) OR ([ΑΑΔΕΑυτοτιμολόγιση] = @Original_ΑΑΔΕΑυτοτιμολόγιση)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Κωδικός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Περιγραφή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ανενεργό", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ανενεργό", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Εκτύπωση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτύπωση", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Εκτύπωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτύπωση", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΟμάδαΠαραστατικώνGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΠαραστατικώνGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΟμάδαΠαραστατικώνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΠαραστατικώνGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΑυτοπαράδοση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοπαράδοση", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΑυτοπαράδοση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοπαράδοση", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΠαραστατικάΠαράμετροι] ([id], [Κωδικός], [Περιγραφή], [ΕναλΠεριγραφή], [Ανενεργό], [Εκτύπωση], [ΓΓΠΣΣειράΘεώρησης], [ΟμάδαΠαραστατικώνGUID], "& _ 
                "[ΑΑΔΕΣκοπόςΔιακίνησης], [ΑΑΔΕΚωδικόςΥποκαταστήματος], [ΑΑΔΕκωδικόςΕίδουςΠαραστατικού], [ΑΑΔΕΕνέργεια], [ΑΑΔΕΑυτοπαράδοση], [ΜοντέλοΣύνδεσηςΓΛGUID], [ΑΑΔΕΑυτοτιμολόγιση]) "& _ 
                "VALUES (@id, @Κωδικός, @Περιγραφή, @ΕναλΠεριγραφή, @Ανενεργό, @Εκτύπωση, @ΓΓΠΣΣειράΘεώρησης, @ΟμάδαΠαραστατικώνGUID, @ΑΑΔΕΣκοπόςΔιακίνησης, "& _ 
                "@ΑΑΔΕΚωδικόςΥποκαταστήματος, @ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, @ΑΑΔΕΕνέργεια, @ΑΑΔΕΑυτοπαράδοση, @ΜοντέλοΣύνδεσηςΓΛGUID, @ΑΑΔΕΑυτοτιμολόγιση);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SELECT id, Κωδικός, Περιγραφή, ΕναλΠεριγραφή, Ανενεργό, Εκτύπωση, ΓΓΠΣΣειράΘεώρησης, ΟμάδαΠαραστατικώνGUID, ΑΑΔΕΣκοπόςΔιακίνησης, "& _ 
                "ΑΑΔΕΚωδικόςΥποκαταστήματος, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΕνέργεια, ΑΑΔΕΑυτοπαράδοση, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕΑυτοτιμολόγιση FROM ΠαραστατικάΠαράμετροι WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλΠεριγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλΠεριγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργό", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτύπωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτύπωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΣειράΘεώρησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΣειράΘεώρησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟμάδαΠαραστατικώνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΠαραστατικώνGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΣκοπόςΔιακίνησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΣκοπόςΔιακίνησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΥποκαταστήματος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΥποκαταστήματος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΕνέργεια", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΕνέργεια", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΑυτοπαράδοση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοπαράδοση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΠαραστατικάΠαράμετροι] SET [id] = @id, [Κωδικός] = @Κωδικός, [Περιγραφή] = @Περιγραφή, [ΕναλΠεριγραφή] = @ΕναλΠεριγραφή, [Ανενεργό] = @Ανενεργό, "& _ 
                "[Εκτύπωση] = @Εκτύπωση, [ΓΓΠΣΣειράΘεώρησης] = @ΓΓΠΣΣειράΘεώρησης, [ΟμάδαΠαραστατικώνGUID] = @ΟμάδαΠαραστατικώνGUID, [ΑΑΔΕΣκοπόςΔιακίνησης] = @ΑΑΔΕΣκοπόςΔιακίνησης, "& _ 
                "[ΑΑΔΕΚωδικόςΥποκαταστήματος] = @ΑΑΔΕΚωδικόςΥποκαταστήματος, [ΑΑΔΕκωδικόςΕίδουςΠαραστατικού] = @ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, [ΑΑΔΕΕνέργεια] = @ΑΑΔΕΕνέργεια, "& _ 
                "[ΑΑΔΕΑυτοπαράδοση] = @ΑΑΔΕΑυτοπαράδοση, [ΜοντέλοΣύνδεσηςΓΛGUID] = @ΜοντέλοΣύνδεσηςΓΛGUID, [ΑΑΔΕΑυτοτιμολόγιση] = @ΑΑΔΕΑυτοτιμολόγιση "& _ 
                "WHERE (([id] = @Original_id) AND ((@IsNull_Κωδικός = 1 AND [Κωδικός] IS NULL) OR ([Κωδικός] = @Original_Κωδικός)) "& _ 
                "AND ((@IsNull_Περιγραφή = 1 AND [Περιγραφή] IS NULL) OR ([Περιγραφή] = @Original_Περιγραφή)) "& _ 
                "AND ((@IsNull_Ανενεργό = 1 AND [Ανενεργό] IS NULL) OR ([Ανενεργό] = @Original_Ανενεργό)) "& _ 
                "AND ((@IsNull_Εκτύπωση = 1 AND [Εκτύπωση] IS NULL) OR ([Εκτύπωση] = @Original_Εκτύπωση)) "& _ 
                "AND ((@IsNull_ΟμάδαΠαραστατικώνGUID = 1 AND [ΟμάδαΠαραστατικώνGUID] IS NULL) OR ([ΟμάδαΠαραστατικώνGUID] = @Original_ΟμάδαΠαραστατικώνGUID)) "& _ 
                "AND ((@IsNull_ΑΑΔΕΑυτοπαράδοση = 1 AND [ΑΑΔΕΑυτοπαράδοση] IS NULL) OR ([ΑΑΔΕΑυτοπαράδοση] = @Original_ΑΑΔΕΑυτοπαράδοση)) "& _ 
                "AND ((@IsNull_ΜοντέλοΣύνδεσηςΓΛGUID = 1 AND [ΜοντέλοΣύνδεσηςΓΛGUID] IS NULL) OR ([ΜοντέλοΣύνδεσηςΓΛGUID] = @Original_ΜοντέλοΣύνδεσηςΓΛGUID)) "& _ 
                "AND ((@IsNull_ΑΑΔΕΑυτοτιμολόγιση = 1 AND [ΑΑΔΕΑυτοτιμολόγιση] IS NULL) OR ([ΑΑΔΕΑυτοτιμολόγιση] = @Original_ΑΑΔΕΑυτοτιμολόγιση)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SELECT id, Κωδικός, Περιγραφή, ΕναλΠεριγραφή, Ανενεργό, Εκτύπωση, ΓΓΠΣΣειράΘεώρησης, ΟμάδαΠαραστατικώνGUID, ΑΑΔΕΣκοπόςΔιακίνησης, "& _ 
                "ΑΑΔΕΚωδικόςΥποκαταστήματος, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΕνέργεια, ΑΑΔΕΑυτοπαράδοση, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕΑυτοτιμολόγιση FROM ΠαραστατικάΠαράμετροι WHERE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλΠεριγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλΠεριγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργό", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτύπωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτύπωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΣειράΘεώρησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΣειράΘεώρησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟμάδαΠαραστατικώνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΠαραστατικώνGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΣκοπόςΔιακίνησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΣκοπόςΔιακίνησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΚωδικόςΥποκαταστήματος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΚωδικόςΥποκαταστήματος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΕνέργεια", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΕνέργεια", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΑυτοπαράδοση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοπαράδοση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Κωδικός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Περιγραφή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ανενεργό", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ανενεργό", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Εκτύπωση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτύπωση", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Εκτύπωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτύπωση", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΟμάδαΠαραστατικώνGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΠαραστατικώνGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΟμάδαΠαραστατικώνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΠαραστατικώνGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΑυτοπαράδοση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοπαράδοση", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΑυτοπαράδοση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοπαράδοση", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΑΔΕΑυτοτιμολόγιση", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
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
            Me._commandCollection(0).CommandText = "SELECT        id, Κωδικός, Περιγραφή, ΕναλΠεριγραφή, Ανενεργό, Εκτύπωση, ΓΓΠΣΣειράΘεώρησης, ΟμάδαΠαραστατικώνGUID, ΑΑΔΕΣκοπόςΔιακίνησης, ΑΑΔΕΚωδικόςΥποκαταστήματος, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         "& _ 
                "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΕνέργεια, ΑΑΔΕΑυτοπαράδοση, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕΑυτοτιμολόγιση"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ΠαραστατικάΠαράμετροι"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΠαράμετροιDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΠαράμετροιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΠαράμετροιDataTable = New ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΠαράμετροιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΠαράμετροιDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ΑΑΔΕ_πινακεςDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΠαραστατικάΠαράμετροι")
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
        Public Overloads Overridable Function Delete(ByVal Original_id As System.Guid, ByVal Original_Κωδικός As String, ByVal Original_Περιγραφή As String, ByVal Original_Ανενεργό As Global.System.Nullable(Of Boolean), ByVal Original_Εκτύπωση As Global.System.Nullable(Of Boolean), ByVal Original_ΟμάδαΠαραστατικώνGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΑυτοπαράδοση As Global.System.Nullable(Of Boolean), ByVal Original_ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΑυτοτιμολόγιση As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,System.Guid)
            If (Original_Κωδικός Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Κωδικός,String)
            End If
            If (Original_Περιγραφή Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Περιγραφή,String)
            End If
            If (Original_Ανενεργό.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Ανενεργό.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_Εκτύπωση.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_Εκτύπωση.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_ΟμάδαΠαραστατικώνGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_ΟμάδαΠαραστατικώνGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΑυτοπαράδοση.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_ΑΑΔΕΑυτοπαράδοση.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜοντέλοΣύνδεσηςΓΛGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_ΜοντέλοΣύνδεσηςΓΛGUID.Value,System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΑυτοτιμολόγιση.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_ΑΑΔΕΑυτοτιμολόγιση.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Insert(ByVal id As System.Guid, ByVal Κωδικός As String, ByVal Περιγραφή As String, ByVal ΕναλΠεριγραφή As String, ByVal Ανενεργό As Global.System.Nullable(Of Boolean), ByVal Εκτύπωση As Global.System.Nullable(Of Boolean), ByVal ΓΓΠΣΣειράΘεώρησης As String, ByVal ΟμάδαΠαραστατικώνGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΣκοπόςΔιακίνησης As String, ByVal ΑΑΔΕΚωδικόςΥποκαταστήματος As String, ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΕνέργεια As String, ByVal ΑΑΔΕΑυτοπαράδοση As Global.System.Nullable(Of Boolean), ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΑυτοτιμολόγιση As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            If (Κωδικός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Κωδικός,String)
            End If
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Περιγραφή,String)
            End If
            If (ΕναλΠεριγραφή Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ΕναλΠεριγραφή,String)
            End If
            If (Ανενεργό.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Ανενεργό.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Εκτύπωση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Εκτύπωση.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΓΓΠΣΣειράΘεώρησης Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΓΓΠΣΣειράΘεώρησης,String)
            End If
            If (ΟμάδαΠαραστατικώνGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΟμάδαΠαραστατικώνGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΣκοπόςΔιακίνησης Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ΑΑΔΕΣκοπόςΔιακίνησης,String)
            End If
            If (ΑΑΔΕΚωδικόςΥποκαταστήματος Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΑΑΔΕΚωδικόςΥποκαταστήματος,String)
            End If
            If (ΑΑΔΕκωδικόςΕίδουςΠαραστατικού Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ΑΑΔΕκωδικόςΕίδουςΠαραστατικού,String)
            End If
            If (ΑΑΔΕΕνέργεια Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ΑΑΔΕΕνέργεια,String)
            End If
            If (ΑΑΔΕΑυτοπαράδοση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ΑΑΔΕΑυτοπαράδοση.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΜοντέλοΣύνδεσηςΓΛGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ΜοντέλοΣύνδεσηςΓΛGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΑυτοτιμολόγιση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ΑΑΔΕΑυτοτιμολόγιση.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update(ByVal id As System.Guid, ByVal Κωδικός As String, ByVal Περιγραφή As String, ByVal ΕναλΠεριγραφή As String, ByVal Ανενεργό As Global.System.Nullable(Of Boolean), ByVal Εκτύπωση As Global.System.Nullable(Of Boolean), ByVal ΓΓΠΣΣειράΘεώρησης As String, ByVal ΟμάδαΠαραστατικώνGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΣκοπόςΔιακίνησης As String, ByVal ΑΑΔΕΚωδικόςΥποκαταστήματος As String, ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΕνέργεια As String, ByVal ΑΑΔΕΑυτοπαράδοση As Global.System.Nullable(Of Boolean), ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΑυτοτιμολόγιση As Global.System.Nullable(Of Boolean), ByVal Original_id As System.Guid, ByVal Original_Κωδικός As String, ByVal Original_Περιγραφή As String, ByVal Original_Ανενεργό As Global.System.Nullable(Of Boolean), ByVal Original_Εκτύπωση As Global.System.Nullable(Of Boolean), ByVal Original_ΟμάδαΠαραστατικώνGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΑυτοπαράδοση As Global.System.Nullable(Of Boolean), ByVal Original_ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΑυτοτιμολόγιση As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
            If (Κωδικός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Κωδικός,String)
            End If
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Περιγραφή,String)
            End If
            If (ΕναλΠεριγραφή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ΕναλΠεριγραφή,String)
            End If
            If (Ανενεργό.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Ανενεργό.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Εκτύπωση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Εκτύπωση.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΓΓΠΣΣειράΘεώρησης Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ΓΓΠΣΣειράΘεώρησης,String)
            End If
            If (ΟμάδαΠαραστατικώνGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ΟμάδαΠαραστατικώνGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΣκοπόςΔιακίνησης Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ΑΑΔΕΣκοπόςΔιακίνησης,String)
            End If
            If (ΑΑΔΕΚωδικόςΥποκαταστήματος Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ΑΑΔΕΚωδικόςΥποκαταστήματος,String)
            End If
            If (ΑΑΔΕκωδικόςΕίδουςΠαραστατικού Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ΑΑΔΕκωδικόςΕίδουςΠαραστατικού,String)
            End If
            If (ΑΑΔΕΕνέργεια Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ΑΑΔΕΕνέργεια,String)
            End If
            If (ΑΑΔΕΑυτοπαράδοση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ΑΑΔΕΑυτοπαράδοση.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΜοντέλοΣύνδεσηςΓΛGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ΜοντέλοΣύνδεσηςΓΛGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΑΑΔΕΑυτοτιμολόγιση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(ΑΑΔΕΑυτοτιμολόγιση.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_id,System.Guid)
            If (Original_Κωδικός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_Κωδικός,String)
            End If
            If (Original_Περιγραφή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_Περιγραφή,String)
            End If
            If (Original_Ανενεργό.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_Ανενεργό.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Original_Εκτύπωση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_Εκτύπωση.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_ΟμάδαΠαραστατικώνGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_ΟμάδαΠαραστατικώνGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΑυτοπαράδοση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_ΑΑΔΕΑυτοπαράδοση.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜοντέλοΣύνδεσηςΓΛGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_ΜοντέλοΣύνδεσηςΓΛGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑΑΔΕΑυτοτιμολόγιση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_ΑΑΔΕΑυτοτιμολόγιση.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update(ByVal Κωδικός As String, ByVal Περιγραφή As String, ByVal ΕναλΠεριγραφή As String, ByVal Ανενεργό As Global.System.Nullable(Of Boolean), ByVal Εκτύπωση As Global.System.Nullable(Of Boolean), ByVal ΓΓΠΣΣειράΘεώρησης As String, ByVal ΟμάδαΠαραστατικώνGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΣκοπόςΔιακίνησης As String, ByVal ΑΑΔΕΚωδικόςΥποκαταστήματος As String, ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΕνέργεια As String, ByVal ΑΑΔΕΑυτοπαράδοση As Global.System.Nullable(Of Boolean), ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΑΔΕΑυτοτιμολόγιση As Global.System.Nullable(Of Boolean), ByVal Original_id As System.Guid, ByVal Original_Κωδικός As String, ByVal Original_Περιγραφή As String, ByVal Original_Ανενεργό As Global.System.Nullable(Of Boolean), ByVal Original_Εκτύπωση As Global.System.Nullable(Of Boolean), ByVal Original_ΟμάδαΠαραστατικώνGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΑυτοπαράδοση As Global.System.Nullable(Of Boolean), ByVal Original_ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΑΑΔΕΑυτοτιμολόγιση As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(Original_id, Κωδικός, Περιγραφή, ΕναλΠεριγραφή, Ανενεργό, Εκτύπωση, ΓΓΠΣΣειράΘεώρησης, ΟμάδαΠαραστατικώνGUID, ΑΑΔΕΣκοπόςΔιακίνησης, ΑΑΔΕΚωδικόςΥποκαταστήματος, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΕνέργεια, ΑΑΔΕΑυτοπαράδοση, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕΑυτοτιμολόγιση, Original_id, Original_Κωδικός, Original_Περιγραφή, Original_Ανενεργό, Original_Εκτύπωση, Original_ΟμάδαΠαραστατικώνGUID, Original_ΑΑΔΕΑυτοπαράδοση, Original_ΜοντέλοΣύνδεσηςΓΛGUID, Original_ΑΑΔΕΑυτοτιμολόγιση)
        End Function
    End Class
    
End Namespace
