Namespace evteno2DataSetΕπιταγέςTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ΧρήματαTableAdapter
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
            tableMapping.DataSetTable = "Χρήματα"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ΣτοιχείαΕκδότη", "ΣτοιχείαΕκδότη")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΕκδοσης", "ΗμερομηνίαΕκδοσης")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΛήξης", "ΗμερομηνίαΛήξης")
            tableMapping.ColumnMappings.Add("Αριθμός", "Αριθμός")
            tableMapping.ColumnMappings.Add("Αξία", "Αξία")
            tableMapping.ColumnMappings.Add("ΕκδότηςGUID", "ΕκδότηςGUID")
            tableMapping.ColumnMappings.Add("ΚατάστασηGUID", "ΚατάστασηGUID")
            tableMapping.ColumnMappings.Add("ΧρήματαΕίδοςGUID", "ΧρήματαΕίδοςGUID")
            tableMapping.ColumnMappings.Add("ΤράπεζαςGUID", "ΤράπεζαςGUID")
            tableMapping.ColumnMappings.Add("ΤίποταΕίσπραξηΠληρωμή", "ΤίποταΕίσπραξηΠληρωμή")
            tableMapping.ColumnMappings.Add("ΔικήΜας", "ΔικήΜας")
            tableMapping.ColumnMappings.Add("Εξοφλημένο", "Εξοφλημένο")
            tableMapping.ColumnMappings.Add("Ακυρωμένο", "Ακυρωμένο")
            tableMapping.ColumnMappings.Add("ψηφιοποιημένοΑρχείο", "ψηφιοποιημένοΑρχείο")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Χρήματα] WHERE (([id] = @Original_id) AND ((@IsNull_ΗμερομηνίαΕκδο"& _ 
                "σης = 1 AND [ΗμερομηνίαΕκδοσης] IS NULL) OR ([ΗμερομηνίαΕκδοσης] = @Original_Η"& _ 
                "μερομηνίαΕκδοσης)) AND ((@IsNull_ΗμερομηνίαΛήξης = 1 AND [ΗμερομηνίαΛήξης] IS "& _ 
                "NULL) OR ([ΗμερομηνίαΛήξης] = @Original_ΗμερομηνίαΛήξης)) AND ((@IsNull_Αριθμό"& _ 
                "ς = 1 AND [Αριθμός] IS NULL) OR ([Αριθμός] = @Original_Αριθμός)) AND ((@IsNull"& _ 
                "_Αξία = 1 AND [Αξία] IS NULL) OR ([Αξία] = @Original_Αξία)) AND ((@IsNull_Εκδότη"& _ 
                "ςGUID = 1 AND [ΕκδότηςGUID] IS NULL) OR ([ΕκδότηςGUID] = @Original_ΕκδότηςGUID)"& _ 
                ") AND ((@IsNull_ΚατάστασηGUID = 1 AND [ΚατάστασηGUID] IS NULL) OR ([ΚατάστασηG"& _ 
                "UID] = @Original_ΚατάστασηGUID)) AND ((@IsNull_ΧρήματαΕίδοςGUID = 1 AND [Χρήμα"& _ 
                "ταΕίδοςGUID] IS NULL) OR ([ΧρήματαΕίδοςGUID] = @Original_ΧρήματαΕίδοςGUID)) AN"& _ 
                "D ((@IsNull_ΤράπεζαςGUID = 1 AND [ΤράπεζαςGUID] IS NULL) OR ([ΤράπεζαςGUID] = "& _ 
                "@Original_ΤράπεζαςGUID)) AND ((@IsNull_ΤίποταΕίσπραξηΠληρωμή = 1 AND [ΤίποταΕίσ"& _ 
                "πραξηΠληρωμή] IS NULL) OR ([ΤίποταΕίσπραξηΠληρωμή] = @Original_ΤίποταΕίσπραξηΠ"& _ 
                "ληρωμή)) AND ((@IsNull_ΔικήΜας = 1 AND [ΔικήΜας] IS NULL) OR ([ΔικήΜας] = @Orig"& _ 
                "inal_ΔικήΜας)) AND ((@IsNull_Εξοφλημένο = 1 AND [Εξοφλημένο] IS NULL) OR ([Εξοφ"& _ 
                "λημένο] = @Original_Εξοφλημένο)) AND ((@IsNull_Ακυρωμένο = 1 AND [Ακυρωμένο] IS"& _ 
                " NULL) OR ([Ακυρωμένο] = @Original_Ακυρωμένο)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αριθμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕκδότηςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕκδότηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΚατάστασηGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΚατάστασηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΤράπεζαςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΤράπεζαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΔικήΜας", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΔικήΜας", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Εξοφλημένο", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Εξοφλημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ακυρωμένο", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ακυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Χρήματα] ([id], [ΣτοιχείαΕκδότη], [ΗμερομηνίαΕκδοσης], [Ημερομηνία"& _ 
                "Λήξης], [Αριθμός], [Αξία], [ΕκδότηςGUID], [ΚατάστασηGUID], [ΧρήματαΕίδοςGUID]"& _ 
                ", [ΤράπεζαςGUID], [ΤίποταΕίσπραξηΠληρωμή], [ΔικήΜας], [Εξοφλημένο], [Ακυρωμένο]"& _ 
                ", [ψηφιοποιημένοΑρχείο]) VALUES (@id, @ΣτοιχείαΕκδότη, @ΗμερομηνίαΕκδοσης, @Η"& _ 
                "μερομηνίαΛήξης, @Αριθμός, @Αξία, @ΕκδότηςGUID, @ΚατάστασηGUID, @ΧρήματαΕίδοςG"& _ 
                "UID, @ΤράπεζαςGUID, @ΤίποταΕίσπραξηΠληρωμή, @ΔικήΜας, @Εξοφλημένο, @Ακυρωμένο"& _ 
                ", @ψηφιοποιημένοΑρχείο);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοση"& _ 
                "ς, ΗμερομηνίαΛήξης, Αριθμός, Αξία, ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGU"& _ 
                "ID, ΤράπεζαςGUID, ΤίποταΕίσπραξηΠληρωμή, ΔικήΜας, Εξοφλημένο, Ακυρωμένο, ψηφιο"& _ 
                "ποιημένοΑρχείο FROM Χρήματα WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣτοιχείαΕκδότη", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣτοιχείαΕκδότη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕκδότηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατάστασηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤράπεζαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔικήΜας", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εξοφλημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ακυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ψηφιοποιημένοΑρχείο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ψηφιοποιημένοΑρχείο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Χρήματα] SET [id] = @id, [ΣτοιχείαΕκδότη] = @ΣτοιχείαΕκδότη, [Ημερομην"& _ 
                "ίαΕκδοσης] = @ΗμερομηνίαΕκδοσης, [ΗμερομηνίαΛήξης] = @ΗμερομηνίαΛήξης, [Αριθμ"& _ 
                "ός] = @Αριθμός, [Αξία] = @Αξία, [ΕκδότηςGUID] = @ΕκδότηςGUID, [ΚατάστασηGUID]"& _ 
                " = @ΚατάστασηGUID, [ΧρήματαΕίδοςGUID] = @ΧρήματαΕίδοςGUID, [ΤράπεζαςGUID] = @Τ"& _ 
                "ράπεζαςGUID, [ΤίποταΕίσπραξηΠληρωμή] = @ΤίποταΕίσπραξηΠληρωμή, [ΔικήΜας] = @Δι"& _ 
                "κήΜας, [Εξοφλημένο] = @Εξοφλημένο, [Ακυρωμένο] = @Ακυρωμένο, [ψηφιοποιημένοΑρχ"& _ 
                "είο] = @ψηφιοποιημένοΑρχείο WHERE (([id] = @Original_id) AND ((@IsNull_Ημερομηνί"& _ 
                "αΕκδοσης = 1 AND [ΗμερομηνίαΕκδοσης] IS NULL) OR ([ΗμερομηνίαΕκδοσης] = @Origina"& _ 
                "l_ΗμερομηνίαΕκδοσης)) AND ((@IsNull_ΗμερομηνίαΛήξης = 1 AND [ΗμερομηνίαΛήξης] I"& _ 
                "S NULL) OR ([ΗμερομηνίαΛήξης] = @Original_ΗμερομηνίαΛήξης)) AND ((@IsNull_Αριθ"& _ 
                "μός = 1 AND [Αριθμός] IS NULL) OR ([Αριθμός] = @Original_Αριθμός)) AND ((@IsNul"& _ 
                "l_Αξία = 1 AND [Αξία] IS NULL) OR ([Αξία] = @Original_Αξία)) AND ((@IsNull_Εκδό"& _ 
                "τηςGUID = 1 AND [ΕκδότηςGUID] IS NULL) OR ([ΕκδότηςGUID] = @Original_ΕκδότηςGUI"& _ 
                "D)) AND ((@IsNull_ΚατάστασηGUID = 1 AND [ΚατάστασηGUID] IS NULL) OR ([Κατάστασ"& _ 
                "ηGUID] = @Original_ΚατάστασηGUID)) AND ((@IsNull_ΧρήματαΕίδοςGUID = 1 AND [Χρήμ"& _ 
                "αταΕίδοςGUID] IS NULL) OR ([ΧρήματαΕίδοςGUID] = @Original_ΧρήματαΕίδοςGUID))"& _ 
                " AND ((@IsNull_ΤράπεζαςGUID = 1 AND [ΤράπεζαςGUID] IS NULL) OR ([ΤράπεζαςGUID]"& _ 
                " = @Original_ΤράπεζαςGUID)) AND ((@IsNull_ΤίποταΕίσπραξηΠληρωμή = 1 AND [ΤίποταΕ"& _ 
                "ίσπραξηΠληρωμή] IS NULL) OR ([ΤίποταΕίσπραξηΠληρωμή] = @Original_ΤίποταΕίσπρα"& _ 
                "ξηΠληρωμή)) AND ((@IsNull_ΔικήΜας = 1 AND [ΔικήΜας] IS NULL) OR ([ΔικήΜας] = @O"& _ 
                "riginal_ΔικήΜας)) AND ((@IsNull_Εξοφλημένο = 1 AND [Εξοφλημένο] IS NULL) OR ([Ε"& _ 
                "ξοφλημένο] = @Original_Εξοφλημένο)) AND ((@IsNull_Ακυρωμένο = 1 AND [Ακυρωμένο]"& _ 
                " IS NULL) OR ([Ακυρωμένο] = @Original_Ακυρωμένο)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, Σ"& _ 
                "τοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Αξία, ΕκδότηςGUID,"& _ 
                " ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπραξηΠληρωμή, ΔικήΜας"& _ 
                ", Εξοφλημένο, Ακυρωμένο, ψηφιοποιημένοΑρχείο FROM Χρήματα WHERE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣτοιχείαΕκδότη", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣτοιχείαΕκδότη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕκδότηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατάστασηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤράπεζαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔικήΜας", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εξοφλημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ακυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ψηφιοποιημένοΑρχείο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ψηφιοποιημένοΑρχείο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αριθμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕκδότηςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕκδότηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΚατάστασηGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΚατάστασηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΤράπεζαςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΤράπεζαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΔικήΜας", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΔικήΜας", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Εξοφλημένο", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Εξοφλημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ακυρωμένο", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ακυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.QuameFen.My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Α"& _ 
                "ξία, ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπραξη"& _ 
                "Πληρωμή, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ΔικήΜας, "& _ 
                "Εξοφλημένο, Ακυρωμένο, ψηφιοποιημένοΑρχείο"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Χρήμα"& _ 
                "τα"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Α"& _ 
                "ξία, ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπραξη"& _ 
                "Πληρωμή, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ΔικήΜας, "& _ 
                "Εξοφλημένο, Ακυρωμένο, ψηφιοποιημένοΑρχείο"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Χρήμα"& _ 
                "τα"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (id = @id)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΕπιταγές.ΧρήματαDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As evteno2DataSetΕπιταγές.ΧρήματαDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΕπιταγές.ΧρήματαDataTable = New evteno2DataSetΕπιταγές.ΧρήματαDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_id(ByVal dataTable As evteno2DataSetΕπιταγές.ΧρήματαDataTable, ByVal id As System.Guid) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,System.Guid)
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
        Public Overloads Overridable Function GetDataBy_id(ByVal id As System.Guid) As evteno2DataSetΕπιταγές.ΧρήματαDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,System.Guid)
            Dim dataTable As evteno2DataSetΕπιταγές.ΧρήματαDataTable = New evteno2DataSetΕπιταγές.ΧρήματαDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΕπιταγές.ΧρήματαDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΕπιταγές) As Integer
            Return Me.Adapter.Update(dataSet, "Χρήματα")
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
        Public Overloads Overridable Function Delete(ByVal Original_id As System.Guid, ByVal Original_ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date), ByVal Original_ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date), ByVal Original_Αριθμός As String, ByVal Original_Αξία As Global.System.Nullable(Of Single), ByVal Original_ΕκδότηςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΚατάστασηGUID As Global.System.Nullable(Of Guid), ByVal Original_ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΤράπεζαςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer), ByVal Original_ΔικήΜας As Global.System.Nullable(Of Boolean), ByVal Original_Εξοφλημένο As Global.System.Nullable(Of Boolean), ByVal Original_Ακυρωμένο As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,System.Guid)
            If (Original_ΗμερομηνίαΕκδοσης.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_ΗμερομηνίαΕκδοσης.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Original_ΗμερομηνίαΛήξης.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_ΗμερομηνίαΛήξης.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_Αριθμός Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Αριθμός,String)
            End If
            If (Original_Αξία.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_Αξία.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕκδότηςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_ΕκδότηςGUID.Value,Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_ΚατάστασηGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_ΚατάστασηGUID.Value,Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήματαΕίδοςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_ΧρήματαΕίδοςGUID.Value,Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤράπεζαςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_ΤράπεζαςGUID.Value,Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤίποταΕίσπραξηΠληρωμή.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_ΤίποταΕίσπραξηΠληρωμή.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_ΔικήΜας.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_ΔικήΜας.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_Εξοφλημένο.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_Εξοφλημένο.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_Ακυρωμένο.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Insert(ByVal id As System.Guid, ByVal ΣτοιχείαΕκδότη As String, ByVal ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date), ByVal ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date), ByVal Αριθμός As String, ByVal Αξία As Global.System.Nullable(Of Single), ByVal ΕκδότηςGUID As Global.System.Nullable(Of Guid), ByVal ΚατάστασηGUID As Global.System.Nullable(Of Guid), ByVal ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Guid), ByVal ΤράπεζαςGUID As Global.System.Nullable(Of Guid), ByVal ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer), ByVal ΔικήΜας As Global.System.Nullable(Of Boolean), ByVal Εξοφλημένο As Global.System.Nullable(Of Boolean), ByVal Ακυρωμένο As Global.System.Nullable(Of Boolean), ByVal ψηφιοποιημένοΑρχείο As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            If (ΣτοιχείαΕκδότη Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ΣτοιχείαΕκδότη,String)
            End If
            If (ΗμερομηνίαΕκδοσης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ΗμερομηνίαΕκδοσης.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΛήξης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ΗμερομηνίαΛήξης.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Αριθμός,String)
            End If
            If (Αξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Αξία.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΕκδότηςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΕκδότηςGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΚατάστασηGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΚατάστασηGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΧρήματαΕίδοςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ΧρήματαΕίδοςGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΤράπεζαςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΤράπεζαςGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ΤίποταΕίσπραξηΠληρωμή.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ΤίποταΕίσπραξηΠληρωμή.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ΔικήΜας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ΔικήΜας.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Εξοφλημένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Εξοφλημένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Ακυρωμένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ψηφιοποιημένοΑρχείο Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ψηφιοποιημένοΑρχείο,String)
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
        Public Overloads Overridable Function Update(ByVal id As System.Guid, ByVal ΣτοιχείαΕκδότη As String, ByVal ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date), ByVal ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date), ByVal Αριθμός As String, ByVal Αξία As Global.System.Nullable(Of Single), ByVal ΕκδότηςGUID As Global.System.Nullable(Of Guid), ByVal ΚατάστασηGUID As Global.System.Nullable(Of Guid), ByVal ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Guid), ByVal ΤράπεζαςGUID As Global.System.Nullable(Of Guid), ByVal ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer), ByVal ΔικήΜας As Global.System.Nullable(Of Boolean), ByVal Εξοφλημένο As Global.System.Nullable(Of Boolean), ByVal Ακυρωμένο As Global.System.Nullable(Of Boolean), ByVal ψηφιοποιημένοΑρχείο As String, ByVal Original_id As System.Guid, ByVal Original_ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date), ByVal Original_ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date), ByVal Original_Αριθμός As String, ByVal Original_Αξία As Global.System.Nullable(Of Single), ByVal Original_ΕκδότηςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΚατάστασηGUID As Global.System.Nullable(Of Guid), ByVal Original_ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΤράπεζαςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer), ByVal Original_ΔικήΜας As Global.System.Nullable(Of Boolean), ByVal Original_Εξοφλημένο As Global.System.Nullable(Of Boolean), ByVal Original_Ακυρωμένο As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
            If (ΣτοιχείαΕκδότη Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ΣτοιχείαΕκδότη,String)
            End If
            If (ΗμερομηνίαΕκδοσης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ΗμερομηνίαΕκδοσης.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΛήξης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ΗμερομηνίαΛήξης.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Αριθμός,String)
            End If
            If (Αξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Αξία.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΕκδότηςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ΕκδότηςGUID.Value,Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΚατάστασηGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ΚατάστασηGUID.Value,Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΧρήματαΕίδοςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ΧρήματαΕίδοςGUID.Value,Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΤράπεζαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ΤράπεζαςGUID.Value,Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ΤίποταΕίσπραξηΠληρωμή.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ΤίποταΕίσπραξηΠληρωμή.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ΔικήΜας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ΔικήΜας.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Εξοφλημένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Εξοφλημένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Ακυρωμένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ψηφιοποιημένοΑρχείο Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(ψηφιοποιημένοΑρχείο,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_id,System.Guid)
            If (Original_ΗμερομηνίαΕκδοσης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_ΗμερομηνίαΕκδοσης.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Original_ΗμερομηνίαΛήξης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_ΗμερομηνίαΛήξης.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_Αριθμός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_Αριθμός,String)
            End If
            If (Original_Αξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_Αξία.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕκδότηςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_ΕκδότηςGUID.Value,Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_ΚατάστασηGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_ΚατάστασηGUID.Value,Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήματαΕίδοςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_ΧρήματαΕίδοςGUID.Value,Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤράπεζαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_ΤράπεζαςGUID.Value,Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤίποταΕίσπραξηΠληρωμή.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_ΤίποταΕίσπραξηΠληρωμή.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Original_ΔικήΜας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_ΔικήΜας.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_Εξοφλημένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_Εξοφλημένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_Ακυρωμένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update(ByVal ΣτοιχείαΕκδότη As String, ByVal ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date), ByVal ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date), ByVal Αριθμός As String, ByVal Αξία As Global.System.Nullable(Of Single), ByVal ΕκδότηςGUID As Global.System.Nullable(Of Guid), ByVal ΚατάστασηGUID As Global.System.Nullable(Of Guid), ByVal ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Guid), ByVal ΤράπεζαςGUID As Global.System.Nullable(Of Guid), ByVal ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer), ByVal ΔικήΜας As Global.System.Nullable(Of Boolean), ByVal Εξοφλημένο As Global.System.Nullable(Of Boolean), ByVal Ακυρωμένο As Global.System.Nullable(Of Boolean), ByVal ψηφιοποιημένοΑρχείο As String, ByVal Original_id As System.Guid, ByVal Original_ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date), ByVal Original_ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date), ByVal Original_Αριθμός As String, ByVal Original_Αξία As Global.System.Nullable(Of Single), ByVal Original_ΕκδότηςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΚατάστασηGUID As Global.System.Nullable(Of Guid), ByVal Original_ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΤράπεζαςGUID As Global.System.Nullable(Of Guid), ByVal Original_ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer), ByVal Original_ΔικήΜας As Global.System.Nullable(Of Boolean), ByVal Original_Εξοφλημένο As Global.System.Nullable(Of Boolean), ByVal Original_Ακυρωμένο As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(Original_id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Αξία, ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπραξηΠληρωμή, ΔικήΜας, Εξοφλημένο, Ακυρωμένο, ψηφιοποιημένοΑρχείο, Original_id, Original_ΗμερομηνίαΕκδοσης, Original_ΗμερομηνίαΛήξης, Original_Αριθμός, Original_Αξία, Original_ΕκδότηςGUID, Original_ΚατάστασηGUID, Original_ΧρήματαΕίδοςGUID, Original_ΤράπεζαςGUID, Original_ΤίποταΕίσπραξηΠληρωμή, Original_ΔικήΜας, Original_Εξοφλημένο, Original_Ακυρωμένο)
        End Function
    End Class
    
End Namespace
