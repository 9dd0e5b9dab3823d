' Reads and writes rows of the Χρήματα table in a SQL Server database for the typed
' evteno2DataSet. Each instance uses one SqlDataAdapter and one SqlConnection, and both are
' created lazily the first time they are read. Fill and GetData run the single stored SELECT. The
' Update overloads that take a table, a data set, a row or a row array let the adapter choose
' INSERT, UPDATE or DELETE for each row from its RowState. Insert, Delete and the two
' column-by-column Update methods instead load the same commands' parameters by position and run
' them directly. Setting Connection or Transaction copies the new value onto every command, and
' UPDATE and DELETE find a row by id plus the original value of every column except
' ΣτοιχείαΕκδότη.
Namespace evteno2DataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ΧρήματαTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created by InitAdapter on the first read of Adapter. It holds the table mapping and the
        ''' INSERT, UPDATE and DELETE commands. InitAdapter leaves its SelectCommand unset, so Fill
        ''' and GetData assign it from CommandCollection right before each load.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until the first read of Connection, which then builds it from the settings
        ''' connection string. The Connection setter replaces it and points every existing command
        ''' at the new value.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Holds the last value given to the Transaction setter. The setter has already copied it
        ''' onto every command, so the getter only reports it back and never applies it again.
        ''' </summary>
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        ''' <summary>
        ''' A one-element array built by InitCommandCollection. Its only element is the SELECT of
        ''' all fifteen columns, and Fill and GetData both use it.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Read only by Fill. When True, the target table is emptied before loading, so a repeated
        ''' fill replaces the rows instead of adding to them. GetData ignores it because it always
        ''' loads into a new table.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' Construction touches no database. The adapter, connection and command array are each
            ' built on first access through their property getters, so an instance can be created
            ' and configured before any server is reachable.
            MyBase.New
            ' Defaults to True, so Fill replaces the table's contents unless a caller switches
            ' this off after construction.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' The first access builds the adapter and all three modifying commands.
                ' InitAdapter reads Connection, so a connection is also created at this point if
                ' none was assigned beforehand.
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
                ' If the caller never assigned a connection, the first read creates one from the
                ' settings. It is not opened here: the adapter opens it during Fill, and Insert,
                ' Update and Delete open it themselves.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter is touched. If the adapter does not exist
                ' yet, reading Adapter on the next line runs InitAdapter, which reads Connection
                ' and so already picks up this new value.
                Me._connection = value
                ' SelectCommand is not repointed here. Fill and GetData always set it to
                ' CommandCollection(0), and the loop below repoints that command.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                ' Each modifying command is tested for Nothing before assignment. InitAdapter,
                ' which the Adapter getter runs first when needed, creates all three, so in
                ' practice every test passes.
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection may build the SELECT command now. Building it goes
                ' through the Connection getter, so the new command already sees the value stored
                ' above before the loop reassigns it.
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
                ' The value is stored first and then copied onto each command. SqlClient refuses
                ' to execute a command whose Transaction belongs to another connection, so
                ' Connection must already be the transaction's connection. Setting Nothing removes
                ' the transaction from every command.
                Me._transaction = value
                Dim i As Integer = 0
                ' InitCommandCollection fills every slot of the array. That is why each element
                ' can be given the transaction here without the Nothing check used in the
                ' Connection setter.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Reading Adapter builds it if needed, so the three modifying commands exist and
                ' receive the transaction. The SELECT command gets it through the array loop
                ' above.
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
                ' Built lazily on first use. Fill, GetData and both the Connection and Transaction
                ' setters reach the command array only through this getter, so it never needs
                ' explicit initialization.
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
                ' Takes effect on the next Fill call only. Rows already loaded are not affected by
                ' changing it.
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Only the Adapter getter calls this, and only while _adapter is Nothing, so the
            ' mapping and commands below are built once per instance. Calling it a second time
            ' would discard any connection or transaction already set on the old commands.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            ' The mapping links the adapter's default result name "Table" to the data set table
            ' Χρήματα. This lets Fill and Update find the typed table's columns by name.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name the adapter gives the first result set of a query when no other
            ' name is specified.
            tableMapping.SourceTable = "Table"
            ' This is the same table name that the data set overload of Update passes to the
            ' adapter.
            tableMapping.DataSetTable = "Χρήματα"
            ' Every column maps to an identical name on both sides. Renaming a database column
            ' means changing its mapping here, its source column in the parameters, and its name
            ' in all four SQL texts together.
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ΣτοιχείαΕκδότη", "ΣτοιχείαΕκδότη")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΕκδοσης", "ΗμερομηνίαΕκδοσης")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΛήξης", "ΗμερομηνίαΛήξης")
            tableMapping.ColumnMappings.Add("Αριθμός", "Αριθμός")
            tableMapping.ColumnMappings.Add("Τράπεζας", "Τράπεζας")
            tableMapping.ColumnMappings.Add("Αξία", "Αξία")
            ' The GUID columns map straight through like the rest. Their .NET types come from the
            ' typed table, not from this mapping.
            tableMapping.ColumnMappings.Add("ΕκδότηςGUID", "ΕκδότηςGUID")
            tableMapping.ColumnMappings.Add("ΚατάστασηGUID", "ΚατάστασηGUID")
            tableMapping.ColumnMappings.Add("ΧρήματαΕίδοςGUID", "ΧρήματαΕίδοςGUID")
            tableMapping.ColumnMappings.Add("ΤράπεζαςGUID", "ΤράπεζαςGUID")
            tableMapping.ColumnMappings.Add("ΤίποταΕίσπραξηΠληρωμή", "ΤίποταΕίσπραξηΠληρωμή")
            tableMapping.ColumnMappings.Add("ΔικήΜας", "ΔικήΜας")
            tableMapping.ColumnMappings.Add("Εξοφλημένο", "Εξοφλημένο")
            tableMapping.ColumnMappings.Add("Ακυρωμένο", "Ακυρωμένο")
            ' The mapping is registered on the adapter so that Fill and Update can use it to find
            ' the target table and columns.
            Me._adapter.TableMappings.Add(tableMapping)
            ' The DELETE removes a row only if id and all thirteen compared columns still hold
            ' their original values. A row changed in the database since it was read therefore
            ' affects zero rows, and the adapter treats that as a concurrency failure.
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            ' Reading Connection here means building the adapter also builds the connection when
            ' none was supplied yet.
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Each nullable column is tested as "flag = 1 AND column IS NULL, OR column =
            ' original", because = never matches NULL in SQL. If the original Αριθμός was null,
            ' the flag is 1 and the IS NULL half matches. If it was 'A1', the flag is 0, that half
            ' is false, and the row must still hold 'A1'.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Χρήματα] WHERE (([id] = @Original_id) AND ((@IsNull_ΗμερομηνίαΕκδοσ"& _ 
                "ης = 1 AND [ΗμερομηνίαΕκδοσης] IS NULL) OR ([ΗμερομηνίαΕκδοσης] = @Original_Ημε"& _ 
                "ρομηνίαΕκδοσης)) AND ((@IsNull_ΗμερομηνίαΛήξης = 1 AND [ΗμερομηνίαΛήξης] IS NUL"& _ 
                "L) OR ([ΗμερομηνίαΛήξης] = @Original_ΗμερομηνίαΛήξης)) AND ((@IsNull_Αριθμός = "& _ 
                "1 AND [Αριθμός] IS NULL) OR ([Αριθμός] = @Original_Αριθμός)) AND ((@IsNull_Τράπ"& _ 
                "εζας = 1 AND [Τράπεζας] IS NULL) OR ([Τράπεζας] = @Original_Τράπεζας)) AND ((@I"& _ 
                "sNull_Αξία = 1 AND [Αξία] IS NULL) OR ([Αξία] = @Original_Αξία)) AND ((@IsNull_Ε"& _ 
                "κδότηςGUID = 1 AND [ΕκδότηςGUID] IS NULL) OR ([ΕκδότηςGUID] = @Original_ΕκδότηςG"& _ 
                "UID)) AND ((@IsNull_ΚατάστασηGUID = 1 AND [ΚατάστασηGUID] IS NULL) OR ([Κατάστα"& _ 
                "σηGUID] = @Original_ΚατάστασηGUID)) AND ((@IsNull_ΧρήματαΕίδοςGUID = 1 AND [Χρή"& _ 
                "ματαΕίδοςGUID] IS NULL) OR ([ΧρήματαΕίδοςGUID] = @Original_ΧρήματαΕίδοςGUID)) A"& _ 
                "ND ((@IsNull_ΤράπεζαςGUID = 1 AND [ΤράπεζαςGUID] IS NULL) OR ([ΤράπεζαςGUID] = "& _ 
                "@Original_ΤράπεζαςGUID)) AND ((@IsNull_ΤίποταΕίσπραξηΠληρωμή = 1 AND [ΤίποταΕίσ"& _ 
                "πραξηΠληρωμή] IS NULL) OR ([ΤίποταΕίσπραξηΠληρωμή] = @Original_ΤίποταΕίσπραξηΠ"& _ 
                "ληρωμή)) AND ((@IsNull_ΔικήΜας = 1 AND [ΔικήΜας] IS NULL) OR ([ΔικήΜας] = @Orig"& _ 
                "inal_ΔικήΜας)) AND ((@IsNull_Εξοφλημένο = 1 AND [Εξοφλημένο] IS NULL) OR ([Εξοφ"& _ 
                "λημένο] = @Original_Εξοφλημένο)) AND ((@IsNull_Ακυρωμένο = 1 AND [Ακυρωμένο] IS"& _ 
                " NULL) OR ([Ακυρωμένο] = @Original_Ακυρωμένο)))"
            ' The command is plain SQL text, so SqlClient binds parameters by their @ names. The
            ' Delete method below sets them by position instead, so the order of the Add calls
            ' must match its indexes.
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The constructor arguments are, in order: name, SQL type, size 0, direction,
            ' precision 0, scale 0, source column, row version, null-mapping flag, value, and
            ' three empty schema strings. The Original version makes the adapter send the row's
            ' value from when it was loaded or last accepted, not the edited value.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Index 1. Because the null-mapping flag is True, the adapter sends 1 when the row's
            ' original ΗμερομηνίαΕκδοσης is null and 0 otherwise, instead of the column value. The
            ' Delete method sets the same flag by hand.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Index 2, paired with index 1. Every compared column gets its flag at an odd index
            ' and its original value at the next even index, giving thirteen pairs up to index 26.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Indexes 3 and 4 hold the same flag and value pair for ΗμερομηνίαΛήξης, again taken
            ' from the Original row version.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Index 5 is the flag for Αριθμός. Every flag parameter is Int, whatever the type of
            ' the column it describes.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Αριθμός is sent as NVarChar with size 0, so SqlClient works out the length from each
            ' value it sends.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αριθμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Τράπεζας", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τράπεζας", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Τράπεζας is compared as a UniqueIdentifier at index 8, the same SQL type used for
            ' the four columns whose names end in GUID.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Τράπεζας", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τράπεζας", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Αξία travels as Real at index 10. The Delete and Update methods fill it from a
            ' Single.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Indexes 11 to 18 hold the pairs for the four GUID columns, in this order:
            ' ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΕκδότηςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΕκδότηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΚατάστασηGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΚατάστασηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΤράπεζαςGUID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΤράπεζαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' ΤίποταΕίσπραξηΠληρωμή is an Int, so at indexes 19 and 20 both the flag and the value
            ' are Int.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΔικήΜας", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' The last three columns, ΔικήΜας, Εξοφλημένο and Ακυρωμένο, are Bit at indexes 21 to
            ' 26, and the methods below fill them from Boolean.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΔικήΜας", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Εξοφλημένο", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Εξοφλημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ακυρωμένο", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Index 26 is the last of the 27 delete parameters. The Delete method writes indexes 0
            ' to 26, so adding a compared column here means extending that method as well.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ακυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' The INSERT is followed, in the same batch, by a SELECT of the new row by id. When
            ' the adapter runs this during Update, the returned row is copied back into the
            ' DataRow, so values set by the database become visible.
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The two statements are joined by a carriage return and line feed. The SELECT reuses
            ' @id, so it finds the row by the key that was just inserted.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Χρήματα] ([id], [ΣτοιχείαΕκδότη], [ΗμερομηνίαΕκδοσης], [ΗμερομηνίαΛήξ"& _ 
                "ης], [Αριθμός], [Τράπεζας], [Αξία], [ΕκδότηςGUID], [ΚατάστασηGUID], [ΧρήματαΕίδ"& _ 
                "οςGUID], [ΤράπεζαςGUID], [ΤίποταΕίσπραξηΠληρωμή], [ΔικήΜας], [Εξοφλημένο], [Ακυ"& _ 
                "ρωμένο]) VALUES (@id, @ΣτοιχείαΕκδότη, @ΗμερομηνίαΕκδοσης, @ΗμερομηνίαΛήξης, @"& _ 
                "Αριθμός, @Τράπεζας, @Αξία, @ΕκδότηςGUID, @ΚατάστασηGUID, @ΧρήματαΕίδοςGUID, @Τ"& _ 
                "ράπεζαςGUID, @ΤίποταΕίσπραξηΠληρωμή, @ΔικήΜας, @Εξοφλημένο, @Ακυρωμένο);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Τράπεζας, "& _ 
                "Αξία, ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπρα"& _ 
                "ξηΠληρωμή, ΔικήΜας, Εξοφλημένο, Ακυρωμένο FROM Χρήματ"& _ 
                "α WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Insert parameters use the Current row version, meaning the values as edited, and
            ' have no null flags. Their positions 0 to 14 follow the column order of the INSERT,
            ' and the Insert method relies on those positions.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' ΣτοιχείαΕκδότη is sent as the Text type. It is written by INSERT and UPDATE but
            ' never appears in any WHERE clause, so changes to it never cause a concurrency
            ' mismatch.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣτοιχείαΕκδότη", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣτοιχείαΕκδότη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τράπεζας", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τράπεζας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Index 6 carries Αξία as Real, the same type the delete and update commands use for
            ' it.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕκδότηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατάστασηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤράπεζαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔικήΜας", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εξοφλημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Index 14 is the last insert parameter and matches the fifteenth column in the INSERT
            ' list.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ακυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' The UPDATE sets all fifteen columns, including id, from the Current values. It finds
            ' the row with the same original-value tests as DELETE, and a trailing SELECT reads
            ' the saved row back.
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The trailing SELECT filters on @id, not @Original_id. If the key was changed, it
            ' still returns the row under its new value.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Χρήματα] SET [id] = @id, [ΣτοιχείαΕκδότη] = @ΣτοιχείαΕκδότη, [ΗμερομηνίαΕ"& _ 
                "κδοσης] = @ΗμερομηνίαΕκδοσης, [ΗμερομηνίαΛήξης] = @ΗμερομηνίαΛήξης, [Αριθμός] ="& _ 
                " @Αριθμός, [Τράπεζας] = @Τράπεζας, [Αξία] = @Αξία, [ΕκδότηςGUID] = @ΕκδότηςGUID"& _ 
                ", [ΚατάστασηGUID] = @ΚατάστασηGUID, [ΧρήματαΕίδοςGUID] = @ΧρήματαΕίδοςGUID, [Τ"& _ 
                "ράπεζαςGUID] = @ΤράπεζαςGUID, [ΤίποταΕίσπραξηΠληρωμή] = @ΤίποταΕίσπραξηΠληρω"& _ 
                "μή, [ΔικήΜας] = @ΔικήΜας, [Εξοφλημένο] = @Εξοφλημένο, [Ακυρωμένο] = @Ακυρωμένο"& _ 
                " WHERE (([id] = @Original_id) AND ((@IsNull_ΗμερομηνίαΕκδοσης = 1 AND [Ημερομηνί"& _ 
                "αΕκδοσης] IS NULL) OR ([ΗμερομηνίαΕκδοσης] = @Original_ΗμερομηνίαΕκδοσης)) AND "& _ 
                "((@IsNull_ΗμερομηνίαΛήξης = 1 AND [ΗμερομηνίαΛήξης] IS NULL) OR ([ΗμερομηνίαΛήξ"& _ 
                "ης] = @Original_ΗμερομηνίαΛήξης)) AND ((@IsNull_Αριθμός = 1 AND [Αριθμός] IS NUL"& _ 
                "L) OR ([Αριθμός] = @Original_Αριθμός)) AND ((@IsNull_Τράπεζας = 1 AND [Τράπεζας]"& _ 
                " IS NULL) OR ([Τράπεζας] = @Original_Τράπεζας)) AND ((@IsNull_Αξία = 1 AND [Αξία]"& _ 
                " IS NULL) OR ([Αξία] = @Original_Αξία)) AND ((@IsNull_ΕκδότηςGUID = 1 AND [Εκδότ"& _ 
                "ηςGUID] IS NULL) OR ([ΕκδότηςGUID] = @Original_ΕκδότηςGUID)) AND ((@IsNull_ΚατάστασηGUID = 1 AND [Κατάστασ"& _ 
                "ηGUID] IS NULL) OR ([ΚατάστασηGUID] = @Original_ΚατάστασηGUID)) AND ((@IsNull_Χρ"& _ 
                "ήματαΕίδοςGUID = 1 AND [ΧρήματαΕίδοςGUID] IS NULL) OR ([ΧρήματαΕίδοςGUID] = @Or"& _ 
                "iginal_ΧρήματαΕίδοςGUID)) AND ((@IsNull_ΤράπεζαςGUID = 1 AND [ΤράπεζαςGUID] IS N"& _ 
                "ULL) OR ([ΤράπεζαςGUID] = @Original_ΤράπεζαςGUID)) AND ((@IsNull_ΤίποταΕίσπραξη"& _ 
                "Πληρωμή = 1 AND [ΤίποταΕίσπραξηΠληρωμή] IS NULL) OR ([ΤίποταΕίσπραξηΠληρωμή] = "& _ 
                "@Original_ΤίποταΕίσπραξηΠληρωμή)) AND ((@IsNull_ΔικήΜας = 1 AND [ΔικήΜας] IS NUL"& _ 
                "L) OR ([ΔικήΜας] = @Original_ΔικήΜας)) AND ((@IsNull_Εξοφλημένο = 1 AND [Εξοφλημ"& _ 
                "ένο] IS NULL) OR ([Εξοφλημένο] = @Original_Εξοφλημένο)) AND ((@IsNull_Ακυρωμένο"& _ 
                " = 1 AND [Ακυρωμένο] IS NULL) OR ([Ακυρωμένο] = @Original_Ακυρωμένο)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT "& _ 
                "id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Τράπεζας, Αξία"& _ 
                ", ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπραξηΠλ"& _ 
                "ηρωμή, ΔικήΜας, Εξοφλημένο, Ακυρωμένο FROM Χρήματα WHE"& _ 
                "RE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' Indexes 0 to 14 carry the new values in SET order. The original-value parameters
            ' start at index 15 and follow the delete command's pattern shifted by 15.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣτοιχείαΕκδότη", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣτοιχείαΕκδότη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τράπεζας", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τράπεζας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕκδότηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκδότηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατάστασηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατάστασηGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήματαΕίδοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΕίδοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤράπεζαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤράπεζαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤίποταΕίσπραξηΠληρωμή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔικήΜας", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εξοφλημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ακυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Index 15 is the key used in the WHERE clause. It comes from the Original version, so
            ' the row is still found when id itself was edited.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Index 16 starts the flag and value pairs: each flag is at an even index and its
            ' value at the next odd one, up to index 41, for 42 parameters in all.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΗμερομηνίαΕκδοσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕκδοσης", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αριθμός", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Αριθμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Τράπεζας", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τράπεζας", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Τράπεζας", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τράπεζας", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Αξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Index 25 is the original Αξία. It is compared with = against the stored Real value,
            ' exactly as in the delete command.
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
            ' Index 37 is the original ΔικήΜας, sent as Bit. Its flag at index 36 decides whether
            ' a null column counts as a match.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ΔικήΜας", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔικήΜας", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Εξοφλημένο", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Εξοφλημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εξοφλημένο", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ακυρωμένο", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Index 41 is the last parameter. The column-by-column Update method writes exactly
            ' indexes 0 to 41, so any new column must be added in both places.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ακυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ακυρωμένο", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection is only created and configured here. The methods that use it open it
            ' on demand.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            ' The settings are read only when a connection is created lazily. A connection
            ' assigned through the Connection setter ignores this string entirely.
            Me._connection.ConnectionString = Global.QuameFen.My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' The bound (0) is the upper index, so the array holds exactly one command.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            ' The connection is taken through the Connection getter, so the SELECT shares the
            ' connection of the modifying commands.
            Me._commandCollection(0).Connection = Me.Connection
            ' There is no WHERE clause, so Fill and GetData load every row of the table in the
            ' column order of the typed table.
            Me._commandCollection(0).CommandText = "SELECT id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Τράπεζας"& _ 
                ", Αξία, ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπρ"& _ 
                "αξηΠληρωμή, ΔικήΜας, Εξοφλημένο, Ακυρωμένο FROM Χρήματ"& _ 
                "α"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΧρήματαDataTable) As Integer
            ' InitAdapter never sets SelectCommand, so it is assigned here before every fill.
            ' Without this step the adapter would have no query to run.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill False, new rows are added to those already present. If the
            ' typed table has a primary key, the adapter refreshes matching rows instead of adding
            ' them twice.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens the connection if it is closed and closes it again afterwards. The
            ' result is the number of rows loaded or refreshed, and 0 for an empty table.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As evteno2DataSet.ΧρήματαDataTable
            ' Same SELECT as Fill, but the target is always a new table, so ClearBeforeFill plays
            ' no part.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΧρήματαDataTable = New evteno2DataSet.ΧρήματαDataTable()
            ' The row count returned by Fill is discarded. Callers read the table's Rows
            ' collection to see what arrived.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΧρήματαDataTable) As Integer
            ' The adapter visits the table's changed rows and runs INSERT, UPDATE or DELETE for
            ' each according to its RowState, skipping unchanged rows. The result is the number of
            ' rows saved. A row whose UPDATE or DELETE affects nothing raises a concurrency
            ' exception, and each saved row has its changes accepted.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            ' Saves only the Χρήματα table of the given data set. Other tables in it are left
            ' untouched by this call.
            Return Me.Adapter.Update(dataSet, "Χρήματα")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' The single row is wrapped in a one-element array so it goes through the same per-row
            ' logic as the array overload, including the concurrency check.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The rows may be in any mix of states. Each one is saved, in array order, with the
            ' command its RowState calls for.
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_id As Global.System.Guid, ByVal Original_ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date), ByVal Original_ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date), ByVal Original_Αριθμός As String, ByVal Original_Τράπεζας As Global.System.Nullable(Of Global.System.Guid), ByVal Original_Αξία As Global.System.Nullable(Of Single), ByVal Original_ΕκδότηςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΚατάστασηGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΤράπεζαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer), ByVal Original_ΔικήΜας As Global.System.Nullable(Of Boolean), ByVal Original_Εξοφλημένο As Global.System.Nullable(Of Boolean), ByVal Original_Ακυρωμένο As Global.System.Nullable(Of Boolean)) As Integer
            ' Runs the DELETE directly, without a DataRow. Every Original_ argument must equal the
            ' value the database row holds now, with Nothing where the column is null. Otherwise
            ' no row matches and the method returns 0.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,Global.System.Guid)
            ' For each column, a supplied value gives flag 0 plus the value, so the row must equal
            ' it. A missing value gives flag 1 plus DBNull, so the row must be null. For example,
            ' passing Original_ΗμερομηνίαΕκδοσης as Nothing puts 1 at index 1 and DBNull at index
            ' 2.
            If (Original_ΗμερομηνίαΕκδοσης.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_ΗμερομηνίαΕκδοσης.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            ' Indexes 3 and 4 follow the same rule for ΗμερομηνίαΛήξης.
            If (Original_ΗμερομηνίαΛήξης.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_ΗμερομηνίαΛήξης.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            ' Strings are tested with Is Nothing instead of HasValue, so the branches appear in
            ' the opposite order. The flag at index 5 still ends up 1 only when the argument is
            ' Nothing.
            If (Original_Αριθμός Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Αριθμός,String)
            End If
            ' Τράπεζας uses indexes 7 and 8. A missing Guid means the row must have a null
            ' Τράπεζας to match.
            If (Original_Τράπεζας.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_Τράπεζας.Value,Global.System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            ' Αξία uses indexes 9 and 10. The Single is compared with = against the stored Real,
            ' so it must be the exact value the row holds.
            If (Original_Αξία.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_Αξία.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            ' The four GUID columns fill indexes 11 to 18 in declaration order, and each follows
            ' the same flag and value rule.
            If (Original_ΕκδότηςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_ΕκδότηςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_ΚατάστασηGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_ΚατάστασηGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήματαΕίδοςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_ΧρήματαΕίδοςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤράπεζαςGUID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_ΤράπεζαςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            ' ΤίποταΕίσπραξηΠληρωμή uses indexes 19 and 20. A value of 0 counts as supplied and
            ' requires the column to hold 0, not null.
            If (Original_ΤίποταΕίσπραξηΠληρωμή.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_ΤίποταΕίσπραξηΠληρωμή.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            ' False counts as a value, not a missing one: it sets flag 0 and requires the column
            ' to be 0. Only Nothing requires the column to be null.
            If (Original_ΔικήΜας.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_ΔικήΜας.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_Εξοφλημένο.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_Εξοφλημένο.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            ' Indexes 25 and 26 are the last pair. After this branch all 27 delete parameters are
            ' set.
            If (Original_Ακυρωμένο.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            ' The state before the call is remembered so that a connection the caller opened, for
            ' example one carrying a transaction, stays open afterwards.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' Only the Open bit of the state flags is tested, so any state without that bit set
            ' leads to an Open call.
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' Returns the rows affected by the DELETE, and 0 when nothing matched. Unlike the
                ' table-based Update, a 0 here raises no exception, so callers must check the
                ' result themselves.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Closes only a connection this call opened. An exception from ExecuteNonQuery
                ' still propagates once the Finally block has run.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal id As Global.System.Guid, ByVal ΣτοιχείαΕκδότη As String, ByVal ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date), ByVal ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date), ByVal Αριθμός As String, ByVal Τράπεζας As Global.System.Nullable(Of Global.System.Guid), ByVal Αξία As Global.System.Nullable(Of Single), ByVal ΕκδότηςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΚατάστασηGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΤράπεζαςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer), ByVal ΔικήΜας As Global.System.Nullable(Of Boolean), ByVal Εξοφλημένο As Global.System.Nullable(Of Boolean), ByVal Ακυρωμένο As Global.System.Nullable(Of Boolean)) As Integer
            ' id has no null path and is sent exactly as given. Nothing here generates a key, so
            ' the caller must supply a new Guid.
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,Global.System.Guid)
            ' Insert uses no flags. A Nothing string or an empty Nullable becomes DBNull, so that
            ' column is stored as null.
            If (ΣτοιχείαΕκδότη Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ΣτοιχείαΕκδότη,String)
            End If
            ' Dates, Guids, numbers and Booleans each take their value when present and DBNull
            ' otherwise, filling indexes 2 through 14 in INSERT column order.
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
            ' Αριθμός follows the same string rule as ΣτοιχείαΕκδότη, using Is Nothing rather than
            ' HasValue.
            If (Αριθμός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Αριθμός,String)
            End If
            If (Τράπεζας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Τράπεζας.Value,Global.System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Αξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Αξία.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΕκδότηςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΕκδότηςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΚατάστασηGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ΚατάστασηGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΧρήματαΕίδοςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΧρήματαΕίδοςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ΤράπεζαςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ΤράπεζαςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ΤίποταΕίσπραξηΠληρωμή.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ΤίποταΕίσπραξηΠληρωμή.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ΔικήΜας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ΔικήΜας.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Εξοφλημένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Εξοφλημένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Ακυρωμένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            ' Same open-and-restore pattern as in Delete, applied to the insert command's
            ' connection.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery runs both statements of the batch but discards the row returned
                ' by the trailing SELECT, so nothing is read back into any DataRow. The count
                ' reflects the INSERT alone, so 1 means the row was added.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' A connection that was already open, for example inside a caller's transaction,
                ' is left open.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal id As Global.System.Guid,  _
                    ByVal ΣτοιχείαΕκδότη As String,  _
                    ByVal ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date),  _
                    ByVal ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date),  _
                    ByVal Αριθμός As String,  _
                    ByVal Τράπεζας As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Αξία As Global.System.Nullable(Of Single),  _
                    ByVal ΕκδότηςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΚατάστασηGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΤράπεζαςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer),  _
                    ByVal ΔικήΜας As Global.System.Nullable(Of Boolean),  _
                    ByVal Εξοφλημένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Ακυρωμένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_id As Global.System.Guid,  _
                    ByVal Original_ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date),  _
                    ByVal Original_ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date),  _
                    ByVal Original_Αριθμός As String,  _
                    ByVal Original_Τράπεζας As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_Αξία As Global.System.Nullable(Of Single),  _
                    ByVal Original_ΕκδότηςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_ΚατάστασηGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_ΤράπεζαςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΔικήΜας As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Εξοφλημένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Ακυρωμένο As Global.System.Nullable(Of Boolean)) As Integer
            ' Takes new values for all fifteen columns and the originals for id and the thirteen
            ' compared columns. The new values fill indexes 0 to 14 without flags, and the
            ' originals fill indexes 15 to 41 with flags.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,Global.System.Guid)
            ' New values follow the Insert rule: Nothing or an empty Nullable is written as a null
            ' column.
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
            If (Τράπεζας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Τράπεζας.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Αξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Αξία.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΕκδότηςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ΕκδότηςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΚατάστασηGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ΚατάστασηGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΧρήματαΕίδοςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ΧρήματαΕίδοςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ΤράπεζαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ΤράπεζαςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ΤίποταΕίσπραξηΠληρωμή.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ΤίποταΕίσπραξηΠληρωμή.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ΔικήΜας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ΔικήΜας.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Εξοφλημένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Εξοφλημένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Ακυρωμένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            ' Index 15 locates the row. Passing a different id at index 0 moves the row to that
            ' new key.
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_id,Global.System.Guid)
            ' From here the pattern matches Delete shifted by 15: Delete's index 1 is index 16
            ' here, and its index 26 is index 41.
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
            ' As in Delete, a Nothing original Αριθμός sets flag 1 at index 20, so only a row with
            ' a null Αριθμός can match.
            If (Original_Αριθμός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_Αριθμός,String)
            End If
            If (Original_Τράπεζας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_Τράπεζας.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_Αξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_Αξία.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕκδότηςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_ΕκδότηςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_ΚατάστασηGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_ΚατάστασηGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήματαΕίδοςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_ΧρήματαΕίδοςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤράπεζαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_ΤράπεζαςGUID.Value,Global.System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            ' ΤίποταΕίσπραξηΠληρωμή originals go to indexes 34 and 35. Supplying 0 and supplying
            ' Nothing match different rows.
            If (Original_ΤίποταΕίσπραξηΠληρωμή.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_ΤίποταΕίσπραξηΠληρωμή.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_ΔικήΜας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_ΔικήΜας.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_Εξοφλημένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_Εξοφλημένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            ' This last pair fills indexes 40 and 41, which completes all 42 update parameters.
            If (Original_Ακυρωμένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            ' The connection state is recorded before opening so the Finally block can restore it,
            ' the same pattern Insert and Delete use.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' Returns the rows affected by the UPDATE only, and the trailing SELECT's row is
                ' discarded. A 0 means no row still held all of those original values, and no
                ' exception is raised.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Closes the connection only if it was closed when the method began, so a caller's
                ' open connection and transaction remain usable.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal ΣτοιχείαΕκδότη As String,  _
                    ByVal ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date),  _
                    ByVal ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date),  _
                    ByVal Αριθμός As String,  _
                    ByVal Τράπεζας As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Αξία As Global.System.Nullable(Of Single),  _
                    ByVal ΕκδότηςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΚατάστασηGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΤράπεζαςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer),  _
                    ByVal ΔικήΜας As Global.System.Nullable(Of Boolean),  _
                    ByVal Εξοφλημένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Ακυρωμένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_id As Global.System.Guid,  _
                    ByVal Original_ΗμερομηνίαΕκδοσης As Global.System.Nullable(Of Date),  _
                    ByVal Original_ΗμερομηνίαΛήξης As Global.System.Nullable(Of Date),  _
                    ByVal Original_Αριθμός As String,  _
                    ByVal Original_Τράπεζας As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_Αξία As Global.System.Nullable(Of Single),  _
                    ByVal Original_ΕκδότηςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_ΚατάστασηGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_ΧρήματαΕίδοςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_ΤράπεζαςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_ΤίποταΕίσπραξηΠληρωμή As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΔικήΜας As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Εξοφλημένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Ακυρωμένο As Global.System.Nullable(Of Boolean)) As Integer
            ' This form keeps the key unchanged: Original_id is passed twice, as the new id and as
            ' the WHERE key. For example, with Original_id G the SQL runs SET [id] = G with WHERE
            ' [id] = G, and every other argument passes through in order.
            Return Me.Update(Original_id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Τράπεζας, Αξία, ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπραξηΠληρωμή, ΔικήΜας, Εξοφλημένο, Ακυρωμένο, Original_id, Original_ΗμερομηνίαΕκδοσης, Original_ΗμερομηνίαΛήξης, Original_Αριθμός, Original_Τράπεζας, Original_Αξία, Original_ΕκδότηςGUID, Original_ΚατάστασηGUID, Original_ΧρήματαΕίδοςGUID, Original_ΤράπεζαςGUID, Original_ΤίποταΕίσπραξηΠληρωμή, Original_ΔικήΜας, Original_Εξοφλημένο, Original_Ακυρωμένο)
        End Function
    End Class
    
End Namespace
