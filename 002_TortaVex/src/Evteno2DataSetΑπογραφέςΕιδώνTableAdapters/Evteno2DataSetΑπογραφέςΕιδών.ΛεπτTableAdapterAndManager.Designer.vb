Namespace Evteno2DataSetΑπογραφέςΕιδώνTableAdapters
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΑπογραφέςΕιδώνΛεπτTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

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

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.TortaVex.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΑπογραφέςΕιδώνΛεπτ"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ΕπικεφGUID", "ΕπικεφGUID")
            tableMapping.ColumnMappings.Add("ΕίδουςGUID", "ΕίδουςGUID")
            tableMapping.ColumnMappings.Add("Ποσότητα", "Ποσότητα")
            tableMapping.ColumnMappings.Add("Τιμή", "Τιμή")
            tableMapping.ColumnMappings.Add("Αξία", "Αξία")
            tableMapping.ColumnMappings.Add("ΚωδικόςΕίδους", "ΚωδικόςΕίδους")
            tableMapping.ColumnMappings.Add("ΠεριγραφήΕίδους", "ΠεριγραφήΕίδους")
            tableMapping.ColumnMappings.Add("ΜονάδαΜέτρησης", "ΜονάδαΜέτρησης")
            tableMapping.ColumnMappings.Add("Σειρά", "Σειρά")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΑπογραφέςΕιδώνΛεπτ] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΑπογραφέςΕιδώνΛεπτ] ([id], [ΕπικεφGUID], [ΕίδουςGUID], [Ποσότητα], [Τιμή], [Αξία], [ΚωδικόςΕίδους], [ΠεριγραφήΕίδους], [ΜονάδαΜέτρησης], [Σειρά]) VALUES (@id, @ΕπικεφGUID, @ΕίδουςGUID, @Ποσότητα, @Τιμή, @Αξία, @ΚωδικόςΕίδους, @ΠεριγραφήΕίδους, @ΜονάδαΜέτρησης, @Σειρά)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπικεφGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπικεφGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδουςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδουςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσότητα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ποσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τιμή", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τιμή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΕίδους", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΕίδους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΕίδους", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΕίδους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜονάδαΜέτρησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜονάδαΜέτρησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σειρά", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σειρά", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΑπογραφέςΕιδώνΛεπτ] SET [id] = @id, [ΕπικεφGUID] = @ΕπικεφGUID, [ΕίδουςGUID] = @ΕίδουςGUID, [Ποσότητα] = @Ποσότητα, [Τιμή] = @Τιμή, [Αξία] = @Αξία, [ΚωδικόςΕίδους] = @ΚωδικόςΕίδους, [ΠεριγραφήΕίδους] = @ΠεριγραφήΕίδους, [ΜονάδαΜέτρησης] = @ΜονάδαΜέτρησης, [Σειρά] = @Σειρά WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπικεφGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπικεφGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδουςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδουςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσότητα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ποσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τιμή", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τιμή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΕίδους", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΕίδους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΕίδους", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΕίδους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜονάδαΜέτρησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜονάδαΜέτρησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σειρά", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σειρά", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [ΕπικεφGUID], [ΕίδουςGUID], [Ποσότητα], [Τιμή], [Αξία], [ΚωδικόςΕίδους], [ΠεριγραφήΕίδους], [ΜονάδαΜέτρησης], [Σειρά] FROM [ΑπογραφέςΕιδώνΛεπτ] ORDER BY [Σειρά]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΛεπτDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΛεπτDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΛεπτDataTable = New Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΛεπτDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΛεπτDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As Evteno2DataSetΑπογραφέςΕιδών) As Integer
            Return Me.Adapter.Update(dataSet, "ΑπογραφέςΕιδώνΛεπτ")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class

    '''<summary>
    '''TableAdapterManager is used to coordinate TableAdapters in the dataset to enable Hierarchical Update scenarios
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Private _updateOrder As UpdateOrderOption

        Private _backupDataSetBeforeUpdate As Boolean

        Private _connection As Global.System.Data.IDbConnection

        Private _ΑπογραφέςΕιδώνΕπικεφTableAdapter As ΑπογραφέςΕιδώνΕπικεφTableAdapter

        Private _ΑπογραφέςΕιδώνΛεπτTableAdapter As ΑπογραφέςΕιδώνΛεπτTableAdapter

        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property

        Public Property ΑπογραφέςΕιδώνΕπικεφTableAdapter() As ΑπογραφέςΕιδώνΕπικεφTableAdapter
            Get
                Return Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter
            End Get
            Set
                Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter = value
            End Set
        End Property

        Public Property ΑπογραφέςΕιδώνΛεπτTableAdapter() As ΑπογραφέςΕιδώνΛεπτTableAdapter
            Get
                Return Me._ΑπογραφέςΕιδώνΛεπτTableAdapter
            End Get
            Set
                Me._ΑπογραφέςΕιδώνΛεπτTableAdapter = value
            End Set
        End Property

        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter.Connection
                End If
                If ((Not (Me._ΑπογραφέςΕιδώνΛεπτTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΑπογραφέςΕιδώνΛεπτTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΑπογραφέςΕιδώνΛεπτTableAdapter.Connection
                End If
                Return Nothing
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        '''<summary>
        '''Saves the changes of every table that has an adapter, in one transaction: new and changed rows
        '''first and deleted rows last (or as UpdateOrder says), in the order of the tables here.
        '''</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As Evteno2DataSetΑπογραφέςΕιδών) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            Dim workConnection As Global.System.Data.SqlClient.SqlConnection = CType(Me.Connection, Global.System.Data.SqlClient.SqlConnection)
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterManager TableAdapter property to a valid TableAdapter instance.")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Closed)  _
                        = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.SqlClient.SqlTransaction = workConnection.BeginTransaction
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet()
                backupDataSet.Merge(dataSet)
            End If
            Dim adapters As New Global.System.Collections.Generic.List(Of Global.System.Tuple(Of Global.System.Data.DataTable, Global.System.Data.SqlClient.SqlDataAdapter))
            Dim revert As New Global.System.Collections.Generic.List(Of Global.System.Action)
            Dim result As Integer = 0
            Try
                If (Not (Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter.Connection
                    Dim adapter As ΑπογραφέςΕιδώνΕπικεφTableAdapter = Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter.Connection = workConnection
                    Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΑπογραφέςΕιδώνΕπικεφ, Global.System.Data.DataTable), Me._ΑπογραφέςΕιδώνΕπικεφTableAdapter.Adapter))
                End If
                If (Not (Me._ΑπογραφέςΕιδώνΛεπτTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΑπογραφέςΕιδώνΛεπτTableAdapter.Connection
                    Dim adapter As ΑπογραφέςΕιδώνΛεπτTableAdapter = Me._ΑπογραφέςΕιδώνΛεπτTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΑπογραφέςΕιδώνΛεπτTableAdapter.Connection = workConnection
                    Me._ΑπογραφέςΕιδώνΛεπτTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΑπογραφέςΕιδώνΛεπτ, Global.System.Data.DataTable), Me._ΑπογραφέςΕιδώνΛεπτTableAdapter.Adapter))
                End If
                Dim deletedLast As Boolean = (Me.UpdateOrder = UpdateOrderOption.InsertUpdateDelete)
                For Each a In adapters
                    Dim rows() As Global.System.Data.DataRow = a.Item1.Select(Nothing, Nothing, If(deletedLast, Global.System.Data.DataViewRowState.Added Or Global.System.Data.DataViewRowState.ModifiedCurrent, Global.System.Data.DataViewRowState.ModifiedCurrent))
                    If (rows.Length > 0) Then result = (result + a.Item2.Update(rows))
                Next
                If Not deletedLast Then
                    For Each a In adapters
                        Dim rows() As Global.System.Data.DataRow = a.Item1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                        If (rows.Length > 0) Then result = (result + a.Item2.Update(rows))
                    Next
                End If
                For i As Integer = adapters.Count - 1 To 0 Step -1
                    Dim rows() As Global.System.Data.DataRow = adapters(i).Item1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                    If (rows.Length > 0) Then result = (result + adapters(i).Item2.Update(rows))
                Next
                workTransaction.Commit
                Return result
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                If Me.BackupDataSetBeforeUpdate Then
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                End If
                Throw ex
            Finally
                For Each r In revert
                    r()
                Next
                If workConnOpened Then
                    workConnection.Close
                End If
            End Try
        End Function

        '''<summary>
        '''Update Order Option
        '''</summary>
        Public Enum UpdateOrderOption

            InsertUpdateDelete = 0

            UpdateInsertDelete = 1
        End Enum
    End Class

End Namespace
