Namespace evteno2DataSetTableAdapters
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΕίδηΚατΦΠΑTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΕίδηΚατΦΠΑ"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ΣυναλΚατΦΠΑ", "ΣυναλΚατΦΠΑ")
            tableMapping.ColumnMappings.Add("Ποσοστό", "Ποσοστό")
            tableMapping.ColumnMappings.Add("ΕίδηΚλάσηΦΠΑ", "ΕίδηΚλάσηΦΠΑ")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΕίδηΚατΦΠΑ] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΕίδηΚατΦΠΑ] ([id], [ΣυναλΚατΦΠΑ], [Ποσοστό], [ΕίδηΚλάσηΦΠΑ]) VALUES (@id, @ΣυναλΚατΦΠΑ, @Ποσοστό, @ΕίδηΚλάσηΦΠΑ)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλΚατΦΠΑ", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλΚατΦΠΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσοστό", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ποσοστό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδηΚλάσηΦΠΑ", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδηΚλάσηΦΠΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΕίδηΚατΦΠΑ] SET [id] = @id, [ΣυναλΚατΦΠΑ] = @ΣυναλΚατΦΠΑ, [Ποσοστό] = @Ποσοστό, [ΕίδηΚλάσηΦΠΑ] = @ΕίδηΚλάσηΦΠΑ WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλΚατΦΠΑ", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλΚατΦΠΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσοστό", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ποσοστό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδηΚλάσηΦΠΑ", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδηΚλάσηΦΠΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [ΣυναλΚατΦΠΑ], [Ποσοστό], [ΕίδηΚλάσηΦΠΑ] FROM [ΕίδηΚατΦΠΑ]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΕίδηΚατΦΠΑDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΕίδηΚατΦΠΑDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΕίδηΚατΦΠΑDataTable = New evteno2DataSet.ΕίδηΚατΦΠΑDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΕίδηΚατΦΠΑDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΕίδηΚατΦΠΑ")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΕίδηΚλάσηΦΠΑTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΕίδηΚλάσηΦΠΑ"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΕίδηΚλάσηΦΠΑ] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΕίδηΚλάσηΦΠΑ] ([id], [Περιγραφή]) VALUES (@id, @Περιγραφή)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΕίδηΚλάσηΦΠΑ] SET [id] = @id, [Περιγραφή] = @Περιγραφή WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Περιγραφή] FROM [ΕίδηΚλάσηΦΠΑ] ORDER BY [Περιγραφή]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable = New evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΕίδηΚλάσηΦΠΑ")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΣυναλΚατΦΠΑTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΣυναλΚατΦΠΑ"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΣυναλΚατΦΠΑ] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΣυναλΚατΦΠΑ] ([id], [Περιγραφή]) VALUES (@id, @Περιγραφή)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΣυναλΚατΦΠΑ] SET [id] = @id, [Περιγραφή] = @Περιγραφή WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Περιγραφή] FROM [ΣυναλΚατΦΠΑ] ORDER BY [Περιγραφή]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΣυναλΚατΦΠΑDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΣυναλΚατΦΠΑDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΣυναλΚατΦΠΑDataTable = New evteno2DataSet.ΣυναλΚατΦΠΑDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΣυναλΚατΦΠΑDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΣυναλΚατΦΠΑ")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΠαραστατικάΟμάδαTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΠαραστατικάΟμάδα"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΠαραστατικάΟμάδα] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΠαραστατικάΟμάδα] ([id], [Περιγραφή]) VALUES (@id, @Περιγραφή)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΠαραστατικάΟμάδα] SET [id] = @id, [Περιγραφή] = @Περιγραφή WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Περιγραφή] FROM [ΠαραστατικάΟμάδα]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT [id], [Περιγραφή] FROM [ΠαραστατικάΟμάδα] WHERE ([Περιγραφή] LIKE @Περιγραφή) ORDER BY [Περιγραφή]"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΠαραστατικάΟμάδαDataTable, ByVal Περιγραφή As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Περιγραφή,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData(ByVal Περιγραφή As String) As evteno2DataSet.ΠαραστατικάΟμάδαDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Περιγραφή,String)
            End If
            Dim dataTable As evteno2DataSet.ΠαραστατικάΟμάδαDataTable = New evteno2DataSet.ΠαραστατικάΟμάδαDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΠαραστατικάΟμάδαDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΠαραστατικάΟμάδα")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΠαραστατικάΠαράμετροιTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΠαραστατικάΠαράμετροι"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("ΕναλΠεριγραφή", "ΕναλΠεριγραφή")
            tableMapping.ColumnMappings.Add("ΑυτόματηΑρίθμηση", "ΑυτόματηΑρίθμηση")
            tableMapping.ColumnMappings.Add("ΚωδικόςΑριθμητήGUID", "ΚωδικόςΑριθμητήGUID")
            tableMapping.ColumnMappings.Add("Ανενεργό", "Ανενεργό")
            tableMapping.ColumnMappings.Add("ΥποκατάστημαGUID", "ΥποκατάστημαGUID")
            tableMapping.ColumnMappings.Add("Εκτύπωση", "Εκτύπωση")
            tableMapping.ColumnMappings.Add("ΦόρμαΕκτύπωσης", "ΦόρμαΕκτύπωσης")
            tableMapping.ColumnMappings.Add("Εκτυπωτής", "Εκτυπωτής")
            tableMapping.ColumnMappings.Add("Αντίγραφα", "Αντίγραφα")
            tableMapping.ColumnMappings.Add("ΟμάδαΠαραστατικώνGUID", "ΟμάδαΠαραστατικώνGUID")
            tableMapping.ColumnMappings.Add("ΕπιρεάζειGUID", "ΕπιρεάζειGUID")
            tableMapping.ColumnMappings.Add("ΣκοπόςΔιακίνησης", "ΣκοπόςΔιακίνησης")
            tableMapping.ColumnMappings.Add("ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", "ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες")
            tableMapping.ColumnMappings.Add("ΔιαγραφήΕνδιάμεσου", "ΔιαγραφήΕνδιάμεσου")
            tableMapping.ColumnMappings.Add("Εκκρεμότητα", "Εκκρεμότητα")
            tableMapping.ColumnMappings.Add("ΚωδικόςΑριθμητήΑκυρωτικούGUID", "ΚωδικόςΑριθμητήΑκυρωτικούGUID")
            tableMapping.ColumnMappings.Add("ΕκτύπωσηΣεΤαμειακή", "ΕκτύπωσηΣεΤαμειακή")
            tableMapping.ColumnMappings.Add("ΠελάτηςΛιανικήςGUID", "ΠελάτηςΛιανικήςGUID")
            tableMapping.ColumnMappings.Add("ΧρησημοποιείΤιμήΛιανικής", "ΧρησημοποιείΤιμήΛιανικής")
            tableMapping.ColumnMappings.Add("ΑρχείοΤαμειακής", "ΑρχείοΤαμειακής")
            tableMapping.ColumnMappings.Add("ΦορητόΤερματικόGUID", "ΦορητόΤερματικόGUID")
            tableMapping.ColumnMappings.Add("ΕίσπραξηGUID", "ΕίσπραξηGUID")
            tableMapping.ColumnMappings.Add("ΤρόποςΠληρωμήςΓιαΜετρητάGUID", "ΤρόποςΠληρωμήςΓιαΜετρητάGUID")
            tableMapping.ColumnMappings.Add("ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", "ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID")
            tableMapping.ColumnMappings.Add("ΑΠΧ_GUID", "ΑΠΧ_GUID")
            tableMapping.ColumnMappings.Add("ΧρήσηΑπόPOS", "ΧρήσηΑπόPOS")
            tableMapping.ColumnMappings.Add("Συστήματος", "Συστήματος")
            tableMapping.ColumnMappings.Add("ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", "ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής")
            tableMapping.ColumnMappings.Add("ΧρήσηΑπόPDAWiFi", "ΧρήσηΑπόPDAWiFi")
            tableMapping.ColumnMappings.Add("ΗμερολόγιοΛογιστικής", "ΗμερολόγιοΛογιστικής")
            tableMapping.ColumnMappings.Add("ΛογαριασμόςΤαμείου", "ΛογαριασμόςΤαμείου")
            tableMapping.ColumnMappings.Add("ΜοντέλοΣύνδεσηςΓΛGUID", "ΜοντέλοΣύνδεσηςΓΛGUID")
            tableMapping.ColumnMappings.Add("ΣύνδεσηΜεΛογιστική", "ΣύνδεσηΜεΛογιστική")
            tableMapping.ColumnMappings.Add("ΕνεργοποίησηMarkup", "ΕνεργοποίησηMarkup")
            tableMapping.ColumnMappings.Add("ΑποστολήSN", "ΑποστολήSN")
            tableMapping.ColumnMappings.Add("ΠαραλαβήSN", "ΠαραλαβήSN")
            tableMapping.ColumnMappings.Add("ΕνδοδιακίνησηSN", "ΕνδοδιακίνησηSN")
            tableMapping.ColumnMappings.Add("ΑναλώσειςSN", "ΑναλώσειςSN")
            tableMapping.ColumnMappings.Add("ΔαπάνεςSN", "ΔαπάνεςSN")
            tableMapping.ColumnMappings.Add("ΚΕΠΥΟ", "ΚΕΠΥΟ")
            tableMapping.ColumnMappings.Add("Παραστατικό2GUID", "Παραστατικό2GUID")
            tableMapping.ColumnMappings.Add("ΧρήσηΓιαΦορτωτικές", "ΧρήσηΓιαΦορτωτικές")
            tableMapping.ColumnMappings.Add("ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", "ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις")
            tableMapping.ColumnMappings.Add("ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", "ΧρήσηΓιαΣυνεργείοΑυτοκινήτων")
            tableMapping.ColumnMappings.Add("Αυτοκίνητο", "Αυτοκίνητο")
            tableMapping.ColumnMappings.Add("ΧρήσηΓιαΗμερολόγιοΜεταφοράς", "ΧρήσηΓιαΗμερολόγιοΜεταφοράς")
            tableMapping.ColumnMappings.Add("ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", "ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής")
            tableMapping.ColumnMappings.Add("ΑφοράΕκπτωση", "ΑφοράΕκπτωση")
            tableMapping.ColumnMappings.Add("ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", "ΣεΠαραστατικόΕσωτερικήςΔιακίνησης")
            tableMapping.ColumnMappings.Add("ΣυνδεδεμένοςΚωδΠαραστGUID", "ΣυνδεδεμένοςΚωδΠαραστGUID")
            tableMapping.ColumnMappings.Add("ΠεριορισμόςΕιδώνΛογΟμάδων", "ΠεριορισμόςΕιδώνΛογΟμάδων")
            tableMapping.ColumnMappings.Add("ΚατηγορίαΣυναλλασσομένων", "ΚατηγορίαΣυναλλασσομένων")
            tableMapping.ColumnMappings.Add("ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", "ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει")
            tableMapping.ColumnMappings.Add("Κείμενο1", "Κείμενο1")
            tableMapping.ColumnMappings.Add("Κείμενο2", "Κείμενο2")
            tableMapping.ColumnMappings.Add("Κείμενο3", "Κείμενο3")
            tableMapping.ColumnMappings.Add("Κείμενο4", "Κείμενο4")
            tableMapping.ColumnMappings.Add("Κείμενο5", "Κείμενο5")
            tableMapping.ColumnMappings.Add("ΔημιουργείΕξόφληση", "ΔημιουργείΕξόφληση")
            tableMapping.ColumnMappings.Add("ΓΓΠΣΚωδικός", "ΓΓΠΣΚωδικός")
            tableMapping.ColumnMappings.Add("ΓΓΠΣΣειράΘεώρησης", "ΓΓΠΣΣειράΘεώρησης")
            tableMapping.ColumnMappings.Add("ΠεριγραφήΠαραστατικού", "ΠεριγραφήΠαραστατικού")
            tableMapping.ColumnMappings.Add("ΣυντελεστήςΕσόδωνΕξόδων", "ΣυντελεστήςΕσόδωνΕξόδων")
            tableMapping.ColumnMappings.Add("ΓιαΠαραλαβήΑπόInternet", "ΓιαΠαραλαβήΑπόInternet")
            tableMapping.ColumnMappings.Add("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", "ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού")
            tableMapping.ColumnMappings.Add("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", "ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής")
            tableMapping.ColumnMappings.Add("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις")
            tableMapping.ColumnMappings.Add("ΤύποςΣυναλλαγής", "ΤύποςΣυναλλαγής")
            tableMapping.ColumnMappings.Add("ΣΝΤαμειακήςΜηχανής", "ΣΝΤαμειακήςΜηχανής")
            tableMapping.ColumnMappings.Add("ΠαραγωγήςΠαραλαβή", "ΠαραγωγήςΠαραλαβή")
            tableMapping.ColumnMappings.Add("ΠαραγωγήςΑνάλωση", "ΠαραγωγήςΑνάλωση")
            tableMapping.ColumnMappings.Add("ΠαραγωγήςΑνάλωση2", "ΠαραγωγήςΑνάλωση2")
            tableMapping.ColumnMappings.Add("ΠαραγωγήςΠαραγωγή", "ΠαραγωγήςΠαραγωγή")
            tableMapping.ColumnMappings.Add("ΜηΤιμολογημένα", "ΜηΤιμολογημένα")
            tableMapping.ColumnMappings.Add("ΑνεκτέλεστεςΠαραγγελίες", "ΑνεκτέλεστεςΠαραγγελίες")
            tableMapping.ColumnMappings.Add("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", "ΥποχρεωτικήΕμφάνισηΤρΠληρωμής")
            tableMapping.ColumnMappings.Add("ΧρήσηΣΔΑ", "ΧρήσηΣΔΑ")
            tableMapping.ColumnMappings.Add("ΧρήσηΣΔΕ", "ΧρήσηΣΔΕ")
            tableMapping.ColumnMappings.Add("ΠροειδοποίησηΓιαΊδιώτης", "ΠροειδοποίησηΓιαΊδιώτης")
            tableMapping.ColumnMappings.Add("ΠρόσημοΠόντων", "ΠρόσημοΠόντων")
            tableMapping.ColumnMappings.Add("ΜηΤιμολογημένα1", "ΜηΤιμολογημένα1")
            tableMapping.ColumnMappings.Add("ΑνεκτέλεστεςΠαραγγελίες1", "ΑνεκτέλεστεςΠαραγγελίες1")
            tableMapping.ColumnMappings.Add("ΧρΛογαριασμόςGUID", "ΧρΛογαριασμόςGUID")
            tableMapping.ColumnMappings.Add("ΦόρμαΧρηματοοικονομικών", "ΦόρμαΧρηματοοικονομικών")
            tableMapping.ColumnMappings.Add("ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής", "ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής")
            tableMapping.ColumnMappings.Add("ΧρήματαΚαταστάσεις", "ΧρήματαΚαταστάσεις")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΠαραστατικάΠαράμετροι] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΠαραστατικάΠαράμετροι] ([id], [Κωδικός], [Περιγραφή], [ΕναλΠεριγραφή], [ΑυτόματηΑρίθμηση], [ΚωδικόςΑριθμητήGUID], [Ανενεργό], [ΥποκατάστημαGUID], [Εκτύπωση], [ΦόρμαΕκτύπωσης], [Εκτυπωτής], [Αντίγραφα], [ΟμάδαΠαραστατικώνGUID], [ΕπιρεάζειGUID], [ΣκοπόςΔιακίνησης], [ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες], [ΔιαγραφήΕνδιάμεσου], [Εκκρεμότητα], [ΚωδικόςΑριθμητήΑκυρωτικούGUID], [ΕκτύπωσηΣεΤαμειακή], [ΠελάτηςΛιανικήςGUID], [ΧρησημοποιείΤιμήΛιανικής], [ΑρχείοΤαμειακής], [ΦορητόΤερματικόGUID], [ΕίσπραξηGUID], [ΤρόποςΠληρωμήςΓιαΜετρητάGUID], [ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID], [ΑΠΧ_GUID], [ΧρήσηΑπόPOS], [Συστήματος], [ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής], [ΧρήσηΑπόPDAWiFi], [ΗμερολόγιοΛογιστικής], [ΛογαριασμόςΤαμείου], [ΜοντέλοΣύνδεσηςΓΛGUID], [ΣύνδεσηΜεΛογιστική], [ΕνεργοποίησηMarkup], [ΑποστολήSN], [ΠαραλαβήSN], [ΕνδοδιακίνησηSN], [ΑναλώσειςSN], [ΔαπάνεςSN], [ΚΕΠΥΟ], [Παραστατικό2GUID], [ΧρήσηΓιαΦορτωτικές], [ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις], [ΧρήσηΓιαΣυνεργείοΑυτοκινήτων], [Αυτοκίνητο], [ΧρήσηΓιαΗμερολόγιοΜεταφοράς], [ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής], [ΑφοράΕκπτωση], [ΣεΠαραστατικόΕσωτερικήςΔιακίνησης], [ΣυνδεδεμένοςΚωδΠαραστGUID], [ΠεριορισμόςΕιδώνΛογΟμάδων], [ΚατηγορίαΣυναλλασσομένων], [ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Κείμενο5], [ΔημιουργείΕξόφληση], [ΓΓΠΣΚωδικός], [ΓΓΠΣΣειράΘεώρησης], [ΠεριγραφήΠαραστατικού], [ΣυντελεστήςΕσόδωνΕξόδων], [ΓιαΠαραλαβήΑπόInternet], [ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού], [ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής], [ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις], [ΤύποςΣυναλλαγής], [ΣΝΤαμειακήςΜηχανής], [ΠαραγωγήςΠαραλαβή], [ΠαραγωγήςΑνάλωση], [ΠαραγωγήςΑνάλωση2], [ΠαραγωγήςΠαραγωγή], [ΜηΤιμολογημένα], [ΑνεκτέλεστεςΠαραγγελίες], [ΥποχρεωτικήΕμφάνισηΤρΠληρωμής], [ΧρήσηΣΔΑ], [ΧρήσηΣΔΕ], [ΠροειδοποίησηΓιαΊδιώτης], [ΠρόσημοΠόντων], [ΜηΤιμολογημένα1], [ΑνεκτέλεστεςΠαραγγελίες1], [ΧρΛογαριασμόςGUID], [ΦόρμαΧρηματοοικονομικών], [ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής], [ΧρήματαΚαταστάσεις]) VALUES (@id, @Κωδικός, @Περιγραφή, @ΕναλΠεριγραφή, @ΑυτόματηΑρίθμηση, @ΚωδικόςΑριθμητήGUID, @Ανενεργό, @ΥποκατάστημαGUID, @Εκτύπωση, @ΦόρμαΕκτύπωσης, @Εκτυπωτής, @Αντίγραφα, @ΟμάδαΠαραστατικώνGUID, @ΕπιρεάζειGUID, @ΣκοπόςΔιακίνησης, @ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες, @ΔιαγραφήΕνδιάμεσου, @Εκκρεμότητα, @ΚωδικόςΑριθμητήΑκυρωτικούGUID, @ΕκτύπωσηΣεΤαμειακή, @ΠελάτηςΛιανικήςGUID, @ΧρησημοποιείΤιμήΛιανικής, @ΑρχείοΤαμειακής, @ΦορητόΤερματικόGUID, @ΕίσπραξηGUID, @ΤρόποςΠληρωμήςΓιαΜετρητάGUID, @ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID, @ΑΠΧ_GUID, @ΧρήσηΑπόPOS, @Συστήματος, @ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής, @ΧρήσηΑπόPDAWiFi, @ΗμερολόγιοΛογιστικής, @ΛογαριασμόςΤαμείου, @ΜοντέλοΣύνδεσηςΓΛGUID, @ΣύνδεσηΜεΛογιστική, @ΕνεργοποίησηMarkup, @ΑποστολήSN, @ΠαραλαβήSN, @ΕνδοδιακίνησηSN, @ΑναλώσειςSN, @ΔαπάνεςSN, @ΚΕΠΥΟ, @Παραστατικό2GUID, @ΧρήσηΓιαΦορτωτικές, @ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις, @ΧρήσηΓιαΣυνεργείοΑυτοκινήτων, @Αυτοκίνητο, @ΧρήσηΓιαΗμερολόγιοΜεταφοράς, @ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής, @ΑφοράΕκπτωση, @ΣεΠαραστατικόΕσωτερικήςΔιακίνησης, @ΣυνδεδεμένοςΚωδΠαραστGUID, @ΠεριορισμόςΕιδώνΛογΟμάδων, @ΚατηγορίαΣυναλλασσομένων, @ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει, @Κείμενο1, @Κείμενο2, @Κείμενο3, @Κείμενο4, @Κείμενο5, @ΔημιουργείΕξόφληση, @ΓΓΠΣΚωδικός, @ΓΓΠΣΣειράΘεώρησης, @ΠεριγραφήΠαραστατικού, @ΣυντελεστήςΕσόδωνΕξόδων, @ΓιαΠαραλαβήΑπόInternet, @ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού, @ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής, @ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, @ΤύποςΣυναλλαγής, @ΣΝΤαμειακήςΜηχανής, @ΠαραγωγήςΠαραλαβή, @ΠαραγωγήςΑνάλωση, @ΠαραγωγήςΑνάλωση2, @ΠαραγωγήςΠαραγωγή, @ΜηΤιμολογημένα, @ΑνεκτέλεστεςΠαραγγελίες, @ΥποχρεωτικήΕμφάνισηΤρΠληρωμής, @ΧρήσηΣΔΑ, @ΧρήσηΣΔΕ, @ΠροειδοποίησηΓιαΊδιώτης, @ΠρόσημοΠόντων, @ΜηΤιμολογημένα1, @ΑνεκτέλεστεςΠαραγγελίες1, @ΧρΛογαριασμόςGUID, @ΦόρμαΧρηματοοικονομικών, @ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής, @ΧρήματαΚαταστάσεις)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλΠεριγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλΠεριγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτόματηΑρίθμηση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτόματηΑρίθμηση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΑριθμητήGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΑριθμητήGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργό", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΥποκατάστημαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΥποκατάστημαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτύπωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτύπωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦόρμαΕκτύπωσης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦόρμαΕκτύπωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτυπωτής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτυπωτής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αντίγραφα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αντίγραφα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟμάδαΠαραστατικώνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΠαραστατικώνGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπιρεάζειGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπιρεάζειGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣκοπόςΔιακίνησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣκοπόςΔιακίνησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιαγραφήΕνδιάμεσου", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιαγραφήΕνδιάμεσου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκκρεμότητα", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκκρεμότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΑριθμητήΑκυρωτικούGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΑριθμητήΑκυρωτικούGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕκτύπωσηΣεΤαμειακή", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκτύπωσηΣεΤαμειακή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠελάτηςΛιανικήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠελάτηςΛιανικήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρησημοποιείΤιμήΛιανικής", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρησημοποιείΤιμήΛιανικής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑρχείοΤαμειακής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑρχείοΤαμειακής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦορητόΤερματικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦορητόΤερματικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίσπραξηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίσπραξηGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςΓιαΜετρητάGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςΓιαΜετρητάGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΑπόPOS", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΑπόPOS", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συστήματος", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συστήματος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΑπόPDAWiFi", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΑπόPDAWiFi", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερολόγιοΛογιστικής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερολόγιοΛογιστικής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΤαμείου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΤαμείου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣύνδεσηΜεΛογιστική", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣύνδεσηΜεΛογιστική", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕνεργοποίησηMarkup", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνεργοποίησηMarkup", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποστολήSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποστολήSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραλαβήSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραλαβήSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕνδοδιακίνησηSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνδοδιακίνησηSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑναλώσειςSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑναλώσειςSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔαπάνεςSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔαπάνεςSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚΕΠΥΟ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚΕΠΥΟ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραστατικό2GUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραστατικό2GUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΓιαΦορτωτικές", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΓιαΦορτωτικές", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αυτοκίνητο", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αυτοκίνητο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΓιαΗμερολόγιοΜεταφοράς", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΓιαΗμερολόγιοΜεταφοράς", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑφοράΕκπτωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑφοράΕκπτωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοςΚωδΠαραστGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοςΚωδΠαραστGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριορισμόςΕιδώνΛογΟμάδων", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριορισμόςΕιδώνΛογΟμάδων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΣυναλλασσομένων", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΣυναλλασσομένων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔημιουργείΕξόφληση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔημιουργείΕξόφληση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΚωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΚωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΣειράΘεώρησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΣειράΘεώρησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΠαραστατικού", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντελεστήςΕσόδωνΕξόδων", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντελεστήςΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓιαΠαραλαβήΑπόInternet", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓιαΠαραλαβήΑπόInternet", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤύποςΣυναλλαγής", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤύποςΣυναλλαγής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣΝΤαμειακήςΜηχανής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣΝΤαμειακήςΜηχανής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραγωγήςΠαραλαβή", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραγωγήςΠαραλαβή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραγωγήςΑνάλωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραγωγήςΑνάλωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραγωγήςΑνάλωση2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραγωγήςΑνάλωση2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραγωγήςΠαραγωγή", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραγωγήςΠαραγωγή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜηΤιμολογημένα", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜηΤιμολογημένα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑνεκτέλεστεςΠαραγγελίες", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑνεκτέλεστεςΠαραγγελίες", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΣΔΑ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΣΔΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΣΔΕ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΣΔΕ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠροειδοποίησηΓιαΊδιώτης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠροειδοποίησηΓιαΊδιώτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠρόσημοΠόντων", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠρόσημοΠόντων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜηΤιμολογημένα1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜηΤιμολογημένα1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑνεκτέλεστεςΠαραγγελίες1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑνεκτέλεστεςΠαραγγελίες1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρΛογαριασμόςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρΛογαριασμόςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦόρμαΧρηματοοικονομικών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦόρμαΧρηματοοικονομικών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήματαΚαταστάσεις", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΚαταστάσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΠαραστατικάΠαράμετροι] SET [id] = @id, [Κωδικός] = @Κωδικός, [Περιγραφή] = @Περιγραφή, [ΕναλΠεριγραφή] = @ΕναλΠεριγραφή, [ΑυτόματηΑρίθμηση] = @ΑυτόματηΑρίθμηση, [ΚωδικόςΑριθμητήGUID] = @ΚωδικόςΑριθμητήGUID, [Ανενεργό] = @Ανενεργό, [ΥποκατάστημαGUID] = @ΥποκατάστημαGUID, [Εκτύπωση] = @Εκτύπωση, [ΦόρμαΕκτύπωσης] = @ΦόρμαΕκτύπωσης, [Εκτυπωτής] = @Εκτυπωτής, [Αντίγραφα] = @Αντίγραφα, [ΟμάδαΠαραστατικώνGUID] = @ΟμάδαΠαραστατικώνGUID, [ΕπιρεάζειGUID] = @ΕπιρεάζειGUID, [ΣκοπόςΔιακίνησης] = @ΣκοπόςΔιακίνησης, [ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες] = @ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες, [ΔιαγραφήΕνδιάμεσου] = @ΔιαγραφήΕνδιάμεσου, [Εκκρεμότητα] = @Εκκρεμότητα, [ΚωδικόςΑριθμητήΑκυρωτικούGUID] = @ΚωδικόςΑριθμητήΑκυρωτικούGUID, [ΕκτύπωσηΣεΤαμειακή] = @ΕκτύπωσηΣεΤαμειακή, [ΠελάτηςΛιανικήςGUID] = @ΠελάτηςΛιανικήςGUID, [ΧρησημοποιείΤιμήΛιανικής] = @ΧρησημοποιείΤιμήΛιανικής, [ΑρχείοΤαμειακής] = @ΑρχείοΤαμειακής, [ΦορητόΤερματικόGUID] = @ΦορητόΤερματικόGUID, [ΕίσπραξηGUID] = @ΕίσπραξηGUID, [ΤρόποςΠληρωμήςΓιαΜετρητάGUID] = @ΤρόποςΠληρωμήςΓιαΜετρητάGUID, [ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID] = @ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID, [ΑΠΧ_GUID] = @ΑΠΧ_GUID, [ΧρήσηΑπόPOS] = @ΧρήσηΑπόPOS, [Συστήματος] = @Συστήματος, [ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής] = @ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής, [ΧρήσηΑπόPDAWiFi] = @ΧρήσηΑπόPDAWiFi, [ΗμερολόγιοΛογιστικής] = @ΗμερολόγιοΛογιστικής, [ΛογαριασμόςΤαμείου] = @ΛογαριασμόςΤαμείου, [ΜοντέλοΣύνδεσηςΓΛGUID] = @ΜοντέλοΣύνδεσηςΓΛGUID, [ΣύνδεσηΜεΛογιστική] = @ΣύνδεσηΜεΛογιστική, [ΕνεργοποίησηMarkup] = @ΕνεργοποίησηMarkup, [ΑποστολήSN] = @ΑποστολήSN, [ΠαραλαβήSN] = @ΠαραλαβήSN, [ΕνδοδιακίνησηSN] = @ΕνδοδιακίνησηSN, [ΑναλώσειςSN] = @ΑναλώσειςSN, [ΔαπάνεςSN] = @ΔαπάνεςSN, [ΚΕΠΥΟ] = @ΚΕΠΥΟ, [Παραστατικό2GUID] = @Παραστατικό2GUID, [ΧρήσηΓιαΦορτωτικές] = @ΧρήσηΓιαΦορτωτικές, [ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις] = @ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις, [ΧρήσηΓιαΣυνεργείοΑυτοκινήτων] = @ΧρήσηΓιαΣυνεργείοΑυτοκινήτων, [Αυτοκίνητο] = @Αυτοκίνητο, [ΧρήσηΓιαΗμερολόγιοΜεταφοράς] = @ΧρήσηΓιαΗμερολόγιοΜεταφοράς, [ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής] = @ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής, [ΑφοράΕκπτωση] = @ΑφοράΕκπτωση, [ΣεΠαραστατικόΕσωτερικήςΔιακίνησης] = @ΣεΠαραστατικόΕσωτερικήςΔιακίνησης, [ΣυνδεδεμένοςΚωδΠαραστGUID] = @ΣυνδεδεμένοςΚωδΠαραστGUID, [ΠεριορισμόςΕιδώνΛογΟμάδων] = @ΠεριορισμόςΕιδώνΛογΟμάδων, [ΚατηγορίαΣυναλλασσομένων] = @ΚατηγορίαΣυναλλασσομένων, [ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει] = @ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει, [Κείμενο1] = @Κείμενο1, [Κείμενο2] = @Κείμενο2, [Κείμενο3] = @Κείμενο3, [Κείμενο4] = @Κείμενο4, [Κείμενο5] = @Κείμενο5, [ΔημιουργείΕξόφληση] = @ΔημιουργείΕξόφληση, [ΓΓΠΣΚωδικός] = @ΓΓΠΣΚωδικός, [ΓΓΠΣΣειράΘεώρησης] = @ΓΓΠΣΣειράΘεώρησης, [ΠεριγραφήΠαραστατικού] = @ΠεριγραφήΠαραστατικού, [ΣυντελεστήςΕσόδωνΕξόδων] = @ΣυντελεστήςΕσόδωνΕξόδων, [ΓιαΠαραλαβήΑπόInternet] = @ΓιαΠαραλαβήΑπόInternet, [ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού] = @ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού, [ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής] = @ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής, [ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις] = @ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, [ΤύποςΣυναλλαγής] = @ΤύποςΣυναλλαγής, [ΣΝΤαμειακήςΜηχανής] = @ΣΝΤαμειακήςΜηχανής, [ΠαραγωγήςΠαραλαβή] = @ΠαραγωγήςΠαραλαβή, [ΠαραγωγήςΑνάλωση] = @ΠαραγωγήςΑνάλωση, [ΠαραγωγήςΑνάλωση2] = @ΠαραγωγήςΑνάλωση2, [ΠαραγωγήςΠαραγωγή] = @ΠαραγωγήςΠαραγωγή, [ΜηΤιμολογημένα] = @ΜηΤιμολογημένα, [ΑνεκτέλεστεςΠαραγγελίες] = @ΑνεκτέλεστεςΠαραγγελίες, [ΥποχρεωτικήΕμφάνισηΤρΠληρωμής] = @ΥποχρεωτικήΕμφάνισηΤρΠληρωμής, [ΧρήσηΣΔΑ] = @ΧρήσηΣΔΑ, [ΧρήσηΣΔΕ] = @ΧρήσηΣΔΕ, [ΠροειδοποίησηΓιαΊδιώτης] = @ΠροειδοποίησηΓιαΊδιώτης, [ΠρόσημοΠόντων] = @ΠρόσημοΠόντων, [ΜηΤιμολογημένα1] = @ΜηΤιμολογημένα1, [ΑνεκτέλεστεςΠαραγγελίες1] = @ΑνεκτέλεστεςΠαραγγελίες1, [ΧρΛογαριασμόςGUID] = @ΧρΛογαριασμόςGUID, [ΦόρμαΧρηματοοικονομικών] = @ΦόρμαΧρηματοοικονομικών, [ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής] = @ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής, [ΧρήματαΚαταστάσεις] = @ΧρήματαΚαταστάσεις WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλΠεριγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλΠεριγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτόματηΑρίθμηση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτόματηΑρίθμηση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΑριθμητήGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΑριθμητήGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργό", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΥποκατάστημαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΥποκατάστημαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτύπωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτύπωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦόρμαΕκτύπωσης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦόρμαΕκτύπωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτυπωτής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτυπωτής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αντίγραφα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αντίγραφα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟμάδαΠαραστατικώνGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΠαραστατικώνGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπιρεάζειGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπιρεάζειGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣκοπόςΔιακίνησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣκοπόςΔιακίνησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιαγραφήΕνδιάμεσου", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιαγραφήΕνδιάμεσου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκκρεμότητα", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκκρεμότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΑριθμητήΑκυρωτικούGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΑριθμητήΑκυρωτικούGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕκτύπωσηΣεΤαμειακή", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕκτύπωσηΣεΤαμειακή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠελάτηςΛιανικήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠελάτηςΛιανικήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρησημοποιείΤιμήΛιανικής", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρησημοποιείΤιμήΛιανικής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑρχείοΤαμειακής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑρχείοΤαμειακής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦορητόΤερματικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦορητόΤερματικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίσπραξηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίσπραξηGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςΓιαΜετρητάGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςΓιαΜετρητάGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΑπόPOS", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΑπόPOS", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συστήματος", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συστήματος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΑπόPDAWiFi", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΑπόPDAWiFi", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερολόγιοΛογιστικής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερολόγιοΛογιστικής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΤαμείου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΤαμείου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜοντέλοΣύνδεσηςΓΛGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣύνδεσηΜεΛογιστική", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣύνδεσηΜεΛογιστική", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕνεργοποίησηMarkup", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνεργοποίησηMarkup", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποστολήSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποστολήSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραλαβήSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραλαβήSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕνδοδιακίνησηSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕνδοδιακίνησηSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑναλώσειςSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑναλώσειςSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔαπάνεςSN", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔαπάνεςSN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚΕΠΥΟ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚΕΠΥΟ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραστατικό2GUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραστατικό2GUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΓιαΦορτωτικές", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΓιαΦορτωτικές", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αυτοκίνητο", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αυτοκίνητο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΓιαΗμερολόγιοΜεταφοράς", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΓιαΗμερολόγιοΜεταφοράς", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑφοράΕκπτωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑφοράΕκπτωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοςΚωδΠαραστGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοςΚωδΠαραστGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριορισμόςΕιδώνΛογΟμάδων", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριορισμόςΕιδώνΛογΟμάδων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΣυναλλασσομένων", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΣυναλλασσομένων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔημιουργείΕξόφληση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔημιουργείΕξόφληση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΚωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΚωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΣειράΘεώρησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΣειράΘεώρησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΠαραστατικού", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντελεστήςΕσόδωνΕξόδων", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντελεστήςΕσόδωνΕξόδων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓιαΠαραλαβήΑπόInternet", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓιαΠαραλαβήΑπόInternet", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤύποςΣυναλλαγής", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤύποςΣυναλλαγής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣΝΤαμειακήςΜηχανής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣΝΤαμειακήςΜηχανής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραγωγήςΠαραλαβή", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραγωγήςΠαραλαβή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραγωγήςΑνάλωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραγωγήςΑνάλωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραγωγήςΑνάλωση2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραγωγήςΑνάλωση2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραγωγήςΠαραγωγή", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραγωγήςΠαραγωγή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜηΤιμολογημένα", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜηΤιμολογημένα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑνεκτέλεστεςΠαραγγελίες", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑνεκτέλεστεςΠαραγγελίες", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΣΔΑ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΣΔΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήσηΣΔΕ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήσηΣΔΕ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠροειδοποίησηΓιαΊδιώτης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠροειδοποίησηΓιαΊδιώτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠρόσημοΠόντων", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠρόσημοΠόντων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜηΤιμολογημένα1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜηΤιμολογημένα1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑνεκτέλεστεςΠαραγγελίες1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑνεκτέλεστεςΠαραγγελίες1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρΛογαριασμόςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρΛογαριασμόςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦόρμαΧρηματοοικονομικών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦόρμαΧρηματοοικονομικών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΧρήματαΚαταστάσεις", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΧρήματαΚαταστάσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Κωδικός], [Περιγραφή], [ΕναλΠεριγραφή], [ΑυτόματηΑρίθμηση], [ΚωδικόςΑριθμητήGUID], [Ανενεργό], [ΥποκατάστημαGUID], [Εκτύπωση], [ΦόρμαΕκτύπωσης], [Εκτυπωτής], [Αντίγραφα], [ΟμάδαΠαραστατικώνGUID], [ΕπιρεάζειGUID], [ΣκοπόςΔιακίνησης], [ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες], [ΔιαγραφήΕνδιάμεσου], [Εκκρεμότητα], [ΚωδικόςΑριθμητήΑκυρωτικούGUID], [ΕκτύπωσηΣεΤαμειακή], [ΠελάτηςΛιανικήςGUID], [ΧρησημοποιείΤιμήΛιανικής], [ΑρχείοΤαμειακής], [ΦορητόΤερματικόGUID], [ΕίσπραξηGUID], [ΤρόποςΠληρωμήςΓιαΜετρητάGUID], [ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID], [ΑΠΧ_GUID], [ΧρήσηΑπόPOS], [Συστήματος], [ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής], [ΧρήσηΑπόPDAWiFi], [ΗμερολόγιοΛογιστικής], [ΛογαριασμόςΤαμείου], [ΜοντέλοΣύνδεσηςΓΛGUID], [ΣύνδεσηΜεΛογιστική], [ΕνεργοποίησηMarkup], [ΑποστολήSN], [ΠαραλαβήSN], [ΕνδοδιακίνησηSN], [ΑναλώσειςSN], [ΔαπάνεςSN], [ΚΕΠΥΟ], [Παραστατικό2GUID], [ΧρήσηΓιαΦορτωτικές], [ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις], [ΧρήσηΓιαΣυνεργείοΑυτοκινήτων], [Αυτοκίνητο], [ΧρήσηΓιαΗμερολόγιοΜεταφοράς], [ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής], [ΑφοράΕκπτωση], [ΣεΠαραστατικόΕσωτερικήςΔιακίνησης], [ΣυνδεδεμένοςΚωδΠαραστGUID], [ΠεριορισμόςΕιδώνΛογΟμάδων], [ΚατηγορίαΣυναλλασσομένων], [ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Κείμενο5], [ΔημιουργείΕξόφληση], [ΓΓΠΣΚωδικός], [ΓΓΠΣΣειράΘεώρησης], [ΠεριγραφήΠαραστατικού], [ΣυντελεστήςΕσόδωνΕξόδων], [ΓιαΠαραλαβήΑπόInternet], [ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού], [ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής], [ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις], [ΤύποςΣυναλλαγής], [ΣΝΤαμειακήςΜηχανής], [ΠαραγωγήςΠαραλαβή], [ΠαραγωγήςΑνάλωση], [ΠαραγωγήςΑνάλωση2], [ΠαραγωγήςΠαραγωγή], [ΜηΤιμολογημένα], [ΑνεκτέλεστεςΠαραγγελίες], [ΥποχρεωτικήΕμφάνισηΤρΠληρωμής], [ΧρήσηΣΔΑ], [ΧρήσηΣΔΕ], [ΠροειδοποίησηΓιαΊδιώτης], [ΠρόσημοΠόντων], [ΜηΤιμολογημένα1], [ΑνεκτέλεστεςΠαραγγελίες1], [ΧρΛογαριασμόςGUID], [ΦόρμαΧρηματοοικονομικών], [ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής], [ΧρήματαΚαταστάσεις] FROM [ΠαραστατικάΠαράμετροι] ORDER BY [Κωδικός]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT ΠαραστατικάΠαράμετροι.[id], ΠαραστατικάΠαράμετροι.[Κωδικός], ΠαραστατικάΠαράμετροι.[Περιγραφή], ΠαραστατικάΠαράμετροι.[ΕναλΠεριγραφή], ΠαραστατικάΠαράμετροι.[ΑυτόματηΑρίθμηση], ΠαραστατικάΠαράμετροι.[ΚωδικόςΑριθμητήGUID], ΠαραστατικάΠαράμετροι.[Ανενεργό], ΠαραστατικάΠαράμετροι.[ΥποκατάστημαGUID], ΠαραστατικάΠαράμετροι.[Εκτύπωση], ΠαραστατικάΠαράμετροι.[ΦόρμαΕκτύπωσης], ΠαραστατικάΠαράμετροι.[Εκτυπωτής], ΠαραστατικάΠαράμετροι.[Αντίγραφα], ΠαραστατικάΠαράμετροι.[ΟμάδαΠαραστατικώνGUID], ΠαραστατικάΠαράμετροι.[ΕπιρεάζειGUID], ΠαραστατικάΠαράμετροι.[ΣκοπόςΔιακίνησης], ΠαραστατικάΠαράμετροι.[ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες], ΠαραστατικάΠαράμετροι.[ΔιαγραφήΕνδιάμεσου], ΠαραστατικάΠαράμετροι.[Εκκρεμότητα], ΠαραστατικάΠαράμετροι.[ΚωδικόςΑριθμητήΑκυρωτικούGUID], ΠαραστατικάΠαράμετροι.[ΕκτύπωσηΣεΤαμειακή], ΠαραστατικάΠαράμετροι.[ΠελάτηςΛιανικήςGUID], ΠαραστατικάΠαράμετροι.[ΧρησημοποιείΤιμήΛιανικής], ΠαραστατικάΠαράμετροι.[ΑρχείοΤαμειακής], ΠαραστατικάΠαράμετροι.[ΦορητόΤερματικόGUID], ΠαραστατικάΠαράμετροι.[ΕίσπραξηGUID], ΠαραστατικάΠαράμετροι.[ΤρόποςΠληρωμήςΓιαΜετρητάGUID], ΠαραστατικάΠαράμετροι.[ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID], ΠαραστατικάΠαράμετροι.[ΑΠΧ_GUID], ΠαραστατικάΠαράμετροι.[ΧρήσηΑπόPOS], ΠαραστατικάΠαράμετροι.[Συστήματος], ΠαραστατικάΠαράμετροι.[ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής], ΠαραστατικάΠαράμετροι.[ΧρήσηΑπόPDAWiFi], ΠαραστατικάΠαράμετροι.[ΗμερολόγιοΛογιστικής], ΠαραστατικάΠαράμετροι.[ΛογαριασμόςΤαμείου], ΠαραστατικάΠαράμετροι.[ΜοντέλοΣύνδεσηςΓΛGUID], ΠαραστατικάΠαράμετροι.[ΣύνδεσηΜεΛογιστική], ΠαραστατικάΠαράμετροι.[ΕνεργοποίησηMarkup], ΠαραστατικάΠαράμετροι.[ΑποστολήSN], ΠαραστατικάΠαράμετροι.[ΠαραλαβήSN], ΠαραστατικάΠαράμετροι.[ΕνδοδιακίνησηSN], ΠαραστατικάΠαράμετροι.[ΑναλώσειςSN], ΠαραστατικάΠαράμετροι.[ΔαπάνεςSN], ΠαραστατικάΠαράμετροι.[ΚΕΠΥΟ], ΠαραστατικάΠαράμετροι.[Παραστατικό2GUID], ΠαραστατικάΠαράμετροι.[ΧρήσηΓιαΦορτωτικές], ΠαραστατικάΠαράμετροι.[ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις], ΠαραστατικάΠαράμετροι.[ΧρήσηΓιαΣυνεργείοΑυτοκινήτων], ΠαραστατικάΠαράμετροι.[Αυτοκίνητο], ΠαραστατικάΠαράμετροι.[ΧρήσηΓιαΗμερολόγιοΜεταφοράς], ΠαραστατικάΠαράμετροι.[ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής], ΠαραστατικάΠαράμετροι.[ΑφοράΕκπτωση], ΠαραστατικάΠαράμετροι.[ΣεΠαραστατικόΕσωτερικήςΔιακίνησης], ΠαραστατικάΠαράμετροι.[ΣυνδεδεμένοςΚωδΠαραστGUID], ΠαραστατικάΠαράμετροι.[ΠεριορισμόςΕιδώνΛογΟμάδων], ΠαραστατικάΠαράμετροι.[ΚατηγορίαΣυναλλασσομένων], ΠαραστατικάΠαράμετροι.[ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει], ΠαραστατικάΠαράμετροι.[Κείμενο1], ΠαραστατικάΠαράμετροι.[Κείμενο2], ΠαραστατικάΠαράμετροι.[Κείμενο3], ΠαραστατικάΠαράμετροι.[Κείμενο4], ΠαραστατικάΠαράμετροι.[Κείμενο5], ΠαραστατικάΠαράμετροι.[ΔημιουργείΕξόφληση], ΠαραστατικάΠαράμετροι.[ΓΓΠΣΚωδικός], ΠαραστατικάΠαράμετροι.[ΓΓΠΣΣειράΘεώρησης], ΠαραστατικάΠαράμετροι.[ΠεριγραφήΠαραστατικού], ΠαραστατικάΠαράμετροι.[ΣυντελεστήςΕσόδωνΕξόδων], ΠαραστατικάΠαράμετροι.[ΓιαΠαραλαβήΑπόInternet], ΠαραστατικάΠαράμετροι.[ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού], ΠαραστατικάΠαράμετροι.[ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής], ΠαραστατικάΠαράμετροι.[ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις], ΠαραστατικάΠαράμετροι.[ΤύποςΣυναλλαγής], ΠαραστατικάΠαράμετροι.[ΣΝΤαμειακήςΜηχανής], ΠαραστατικάΠαράμετροι.[ΠαραγωγήςΠαραλαβή], ΠαραστατικάΠαράμετροι.[ΠαραγωγήςΑνάλωση], ΠαραστατικάΠαράμετροι.[ΠαραγωγήςΑνάλωση2], ΠαραστατικάΠαράμετροι.[ΠαραγωγήςΠαραγωγή], ΠαραστατικάΠαράμετροι.[ΜηΤιμολογημένα], ΠαραστατικάΠαράμετροι.[ΑνεκτέλεστεςΠαραγγελίες], ΠαραστατικάΠαράμετροι.[ΥποχρεωτικήΕμφάνισηΤρΠληρωμής], ΠαραστατικάΠαράμετροι.[ΧρήσηΣΔΑ], ΠαραστατικάΠαράμετροι.[ΧρήσηΣΔΕ], ΠαραστατικάΠαράμετροι.[ΠροειδοποίησηΓιαΊδιώτης], ΠαραστατικάΠαράμετροι.[ΠρόσημοΠόντων], ΠαραστατικάΠαράμετροι.[ΜηΤιμολογημένα1], ΠαραστατικάΠαράμετροι.[ΑνεκτέλεστεςΠαραγγελίες1], ΠαραστατικάΠαράμετροι.[ΧρΛογαριασμόςGUID], ΠαραστατικάΠαράμετροι.[ΦόρμαΧρηματοοικονομικών], ΠαραστατικάΠαράμετροι.[ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής], ΠαραστατικάΠαράμετροι.[ΧρήματαΚαταστάσεις] FROM [ΠαραστατικάΠαράμετροι] INNER JOIN [ΠαραστατικάΟμάδα] ON ΠαραστατικάΠαράμετροι.[ΟμάδαΠαραστατικώνGUID] = ΠαραστατικάΟμάδα.[id] WHERE (ΠαραστατικάΟμάδα.[Περιγραφή] LIKE @Ομάδα) ORDER BY ΠαραστατικάΠαράμετροι.[Κωδικός]"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ομάδα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable = New evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function FillBy_Ομάδα(ByVal dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable, ByVal Ομάδα As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Ομάδα Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Ομάδα,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetDataBy_Ομάδα(ByVal Ομάδα As String) As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Ομάδα Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Ομάδα,String)
            End If
            Dim dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable = New evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΠαραστατικάΠαράμετροι")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΠαραστατικάΠαράμετροιΛεπτΕκτ"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("ΠαραστατικάΠαράμετροιGUID", "ΠαραστατικάΠαράμετροιGUID")
            tableMapping.ColumnMappings.Add("τίτλοςΑντιγράφου", "τίτλοςΑντιγράφου")
            tableMapping.ColumnMappings.Add("ΑντίγραφοΛεκτικό", "ΑντίγραφοΛεκτικό")
            tableMapping.ColumnMappings.Add("ΦόρμαΕκτύπωσης", "ΦόρμαΕκτύπωσης")
            tableMapping.ColumnMappings.Add("Εκτυπωτής", "Εκτυπωτής")
            tableMapping.ColumnMappings.Add("Αντίγραφα", "Αντίγραφα")
            tableMapping.ColumnMappings.Add("Σειρά", "Σειρά")
            tableMapping.ColumnMappings.Add("ΣεΕκτυπωτή", "ΣεΕκτυπωτή")
            tableMapping.ColumnMappings.Add("ΣεEmail", "ΣεEmail")
            tableMapping.ColumnMappings.Add("ΣεPdf", "ΣεPdf")
            tableMapping.ColumnMappings.Add("pdf_Φάκελος", "pdf_Φάκελος")
            tableMapping.ColumnMappings.Add("ΠεριγραφήΕντύπου", "ΠεριγραφήΕντύπου")
            tableMapping.ColumnMappings.Add("ΝαΕκτυπωθεί", "ΝαΕκτυπωθεί")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΠαραστατικάΠαράμετροιΛεπτΕκτ] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΠαραστατικάΠαράμετροιΛεπτΕκτ] ([id], [LastUpdate], [ΠαραστατικάΠαράμετροιGUID], [τίτλοςΑντιγράφου], [ΑντίγραφοΛεκτικό], [ΦόρμαΕκτύπωσης], [Εκτυπωτής], [Αντίγραφα], [Σειρά], [ΣεΕκτυπωτή], [ΣεEmail], [ΣεPdf], [pdf_Φάκελος], [ΠεριγραφήΕντύπου], [ΝαΕκτυπωθεί]) VALUES (@id, @LastUpdate, @ΠαραστατικάΠαράμετροιGUID, @τίτλοςΑντιγράφου, @ΑντίγραφοΛεκτικό, @ΦόρμαΕκτύπωσης, @Εκτυπωτής, @Αντίγραφα, @Σειρά, @ΣεΕκτυπωτή, @ΣεEmail, @ΣεPdf, @pdf_Φάκελος, @ΠεριγραφήΕντύπου, @ΝαΕκτυπωθεί)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικάΠαράμετροιGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικάΠαράμετροιGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@τίτλοςΑντιγράφου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "τίτλοςΑντιγράφου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑντίγραφοΛεκτικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑντίγραφοΛεκτικό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦόρμαΕκτύπωσης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦόρμαΕκτύπωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτυπωτής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτυπωτής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αντίγραφα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αντίγραφα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σειρά", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σειρά", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεΕκτυπωτή", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεΕκτυπωτή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεEmail", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεEmail", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεPdf", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεPdf", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@pdf_Φάκελος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "pdf_Φάκελος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΕντύπου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΕντύπου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΝαΕκτυπωθεί", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΝαΕκτυπωθεί", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΠαραστατικάΠαράμετροιΛεπτΕκτ] SET [id] = @id, [LastUpdate] = @LastUpdate, [ΠαραστατικάΠαράμετροιGUID] = @ΠαραστατικάΠαράμετροιGUID, [τίτλοςΑντιγράφου] = @τίτλοςΑντιγράφου, [ΑντίγραφοΛεκτικό] = @ΑντίγραφοΛεκτικό, [ΦόρμαΕκτύπωσης] = @ΦόρμαΕκτύπωσης, [Εκτυπωτής] = @Εκτυπωτής, [Αντίγραφα] = @Αντίγραφα, [Σειρά] = @Σειρά, [ΣεΕκτυπωτή] = @ΣεΕκτυπωτή, [ΣεEmail] = @ΣεEmail, [ΣεPdf] = @ΣεPdf, [pdf_Φάκελος] = @pdf_Φάκελος, [ΠεριγραφήΕντύπου] = @ΠεριγραφήΕντύπου, [ΝαΕκτυπωθεί] = @ΝαΕκτυπωθεί WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικάΠαράμετροιGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικάΠαράμετροιGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@τίτλοςΑντιγράφου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "τίτλοςΑντιγράφου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑντίγραφοΛεκτικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑντίγραφοΛεκτικό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΦόρμαΕκτύπωσης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΦόρμαΕκτύπωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτυπωτής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτυπωτής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αντίγραφα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αντίγραφα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σειρά", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σειρά", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεΕκτυπωτή", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεΕκτυπωτή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεEmail", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεEmail", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεPdf", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεPdf", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@pdf_Φάκελος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "pdf_Φάκελος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΕντύπου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΕντύπου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΝαΕκτυπωθεί", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΝαΕκτυπωθεί", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [LastUpdate], [ΠαραστατικάΠαράμετροιGUID], [τίτλοςΑντιγράφου], [ΑντίγραφοΛεκτικό], [ΦόρμαΕκτύπωσης], [Εκτυπωτής], [Αντίγραφα], [Σειρά], [ΣεΕκτυπωτή], [ΣεEmail], [ΣεPdf], [pdf_Φάκελος], [ΠεριγραφήΕντύπου], [ΝαΕκτυπωθεί] FROM [ΠαραστατικάΠαράμετροιΛεπτΕκτ] ORDER BY [Σειρά]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable = New evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΠαραστατικάΠαράμετροιΛεπτΕκτ")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΠαραστατικάΠαράμετροιΕπιρεάζουν"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Ποσότητα", "Ποσότητα")
            tableMapping.ColumnMappings.Add("ΠαραστατικόGUID", "ΠαραστατικόGUID")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΑγορώνΚαθαρήΑξία", "ΑποθήκηςΑγορώνΚαθαρήΑξία")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", "ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΑγορώνΠοσότητα", "ΑποθήκηςΑγορώνΠοσότητα")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", "ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΚαθαρήΑξία", "ΑποθήκηςΚαθαρήΑξία")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΠίστωσηΑξία", "ΑποθήκηςΠίστωσηΑξία")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΠίστωσηΠοσότητα", "ΑποθήκηςΠίστωσηΠοσότητα")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΠοσότητα", "ΑποθήκηςΠοσότητα")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", "ΑποθήκηςΠωλήσεωνΚαθαρήΑξία")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", "ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΠωλήσεωνΠοσότητα", "ΑποθήκηςΠωλήσεωνΠοσότητα")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", "ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΧρέωσηΑξία", "ΑποθήκηςΧρέωσηΑξία")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΧρέωσηΠοσότητα", "ΑποθήκηςΧρέωσηΠοσότητα")
            tableMapping.ColumnMappings.Add("ΣυναλλασΑγορώνΚαθαρήΑξία", "ΣυναλλασΑγορώνΚαθαρήΑξία")
            tableMapping.ColumnMappings.Add("ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", "ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών")
            tableMapping.ColumnMappings.Add("ΣυναλλασΑγορώνΤελικήΑξία", "ΣυναλλασΑγορώνΤελικήΑξία")
            tableMapping.ColumnMappings.Add("ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", "ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών")
            tableMapping.ColumnMappings.Add("ΣυναλλασΠίστωση", "ΣυναλλασΠίστωση")
            tableMapping.ColumnMappings.Add("ΣυναλλασΠωλήσεωνΚαθαρήΑξία", "ΣυναλλασΠωλήσεωνΚαθαρήΑξία")
            tableMapping.ColumnMappings.Add("ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", "ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών")
            tableMapping.ColumnMappings.Add("ΣυναλλασΠωλήσεωνΤελικήΑξία", "ΣυναλλασΠωλήσεωνΤελικήΑξία")
            tableMapping.ColumnMappings.Add("ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", "ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών")
            tableMapping.ColumnMappings.Add("ΣυναλλασΧρέωση", "ΣυναλλασΧρέωση")
            tableMapping.ColumnMappings.Add("ΣυναλλασΛοιπέςΠιστώσεις", "ΣυναλλασΛοιπέςΠιστώσεις")
            tableMapping.ColumnMappings.Add("ΣυναλλασΛοιπέςΧρεώσεις", "ΣυναλλασΛοιπέςΧρεώσεις")
            tableMapping.ColumnMappings.Add("ΕπιρεάζειΚτήσεις", "ΕπιρεάζειΚτήσεις")
            tableMapping.ColumnMappings.Add("ΕπιρεάζειΑναλώσεις", "ΕπιρεάζειΑναλώσεις")
            tableMapping.ColumnMappings.Add("ΑφοράΕκπτωση", "ΑφοράΕκπτωση")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών", "ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών")
            tableMapping.ColumnMappings.Add("ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών", "ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΠαραστατικάΠαράμετροιΕπιρεάζουν] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΠαραστατικάΠαράμετροιΕπιρεάζουν] ([id], [Ποσότητα], [ΠαραστατικόGUID], [Περιγραφή], [ΑποθήκηςΑγορώνΚαθαρήΑξία], [ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών], [ΑποθήκηςΑγορώνΠοσότητα], [ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών], [ΑποθήκηςΚαθαρήΑξία], [ΑποθήκηςΠίστωσηΑξία], [ΑποθήκηςΠίστωσηΠοσότητα], [ΑποθήκηςΠοσότητα], [ΑποθήκηςΠωλήσεωνΚαθαρήΑξία], [ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών], [ΑποθήκηςΠωλήσεωνΠοσότητα], [ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών], [ΑποθήκηςΧρέωσηΑξία], [ΑποθήκηςΧρέωσηΠοσότητα], [ΣυναλλασΑγορώνΚαθαρήΑξία], [ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών], [ΣυναλλασΑγορώνΤελικήΑξία], [ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών], [ΣυναλλασΠίστωση], [ΣυναλλασΠωλήσεωνΚαθαρήΑξία], [ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών], [ΣυναλλασΠωλήσεωνΤελικήΑξία], [ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών], [ΣυναλλασΧρέωση], [ΣυναλλασΛοιπέςΠιστώσεις], [ΣυναλλασΛοιπέςΧρεώσεις], [ΕπιρεάζειΚτήσεις], [ΕπιρεάζειΑναλώσεις], [ΑφοράΕκπτωση], [ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών], [ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών]) VALUES (@id, @Ποσότητα, @ΠαραστατικόGUID, @Περιγραφή, @ΑποθήκηςΑγορώνΚαθαρήΑξία, @ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών, @ΑποθήκηςΑγορώνΠοσότητα, @ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών, @ΑποθήκηςΚαθαρήΑξία, @ΑποθήκηςΠίστωσηΑξία, @ΑποθήκηςΠίστωσηΠοσότητα, @ΑποθήκηςΠοσότητα, @ΑποθήκηςΠωλήσεωνΚαθαρήΑξία, @ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, @ΑποθήκηςΠωλήσεωνΠοσότητα, @ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών, @ΑποθήκηςΧρέωσηΑξία, @ΑποθήκηςΧρέωσηΠοσότητα, @ΣυναλλασΑγορώνΚαθαρήΑξία, @ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών, @ΣυναλλασΑγορώνΤελικήΑξία, @ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών, @ΣυναλλασΠίστωση, @ΣυναλλασΠωλήσεωνΚαθαρήΑξία, @ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, @ΣυναλλασΠωλήσεωνΤελικήΑξία, @ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών, @ΣυναλλασΧρέωση, @ΣυναλλασΛοιπέςΠιστώσεις, @ΣυναλλασΛοιπέςΧρεώσεις, @ΕπιρεάζειΚτήσεις, @ΕπιρεάζειΑναλώσεις, @ΑφοράΕκπτωση, @ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών, @ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ποσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠίστωσηΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠίστωσηΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠίστωσηΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠίστωσηΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΧρέωσηΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΧρέωσηΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΧρέωσηΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΧρέωσηΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΑγορώνΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΑγορώνΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΑγορώνΤελικήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΑγορώνΤελικήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠίστωση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠίστωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠωλήσεωνΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠωλήσεωνΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠωλήσεωνΤελικήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠωλήσεωνΤελικήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΧρέωση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΧρέωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΛοιπέςΠιστώσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΛοιπέςΠιστώσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΛοιπέςΧρεώσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΛοιπέςΧρεώσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπιρεάζειΚτήσεις", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπιρεάζειΚτήσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπιρεάζειΑναλώσεις", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπιρεάζειΑναλώσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑφοράΕκπτωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑφοράΕκπτωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΠαραστατικάΠαράμετροιΕπιρεάζουν] SET [id] = @id, [Ποσότητα] = @Ποσότητα, [ΠαραστατικόGUID] = @ΠαραστατικόGUID, [Περιγραφή] = @Περιγραφή, [ΑποθήκηςΑγορώνΚαθαρήΑξία] = @ΑποθήκηςΑγορώνΚαθαρήΑξία, [ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών] = @ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών, [ΑποθήκηςΑγορώνΠοσότητα] = @ΑποθήκηςΑγορώνΠοσότητα, [ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών] = @ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών, [ΑποθήκηςΚαθαρήΑξία] = @ΑποθήκηςΚαθαρήΑξία, [ΑποθήκηςΠίστωσηΑξία] = @ΑποθήκηςΠίστωσηΑξία, [ΑποθήκηςΠίστωσηΠοσότητα] = @ΑποθήκηςΠίστωσηΠοσότητα, [ΑποθήκηςΠοσότητα] = @ΑποθήκηςΠοσότητα, [ΑποθήκηςΠωλήσεωνΚαθαρήΑξία] = @ΑποθήκηςΠωλήσεωνΚαθαρήΑξία, [ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών] = @ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, [ΑποθήκηςΠωλήσεωνΠοσότητα] = @ΑποθήκηςΠωλήσεωνΠοσότητα, [ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών] = @ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών, [ΑποθήκηςΧρέωσηΑξία] = @ΑποθήκηςΧρέωσηΑξία, [ΑποθήκηςΧρέωσηΠοσότητα] = @ΑποθήκηςΧρέωσηΠοσότητα, [ΣυναλλασΑγορώνΚαθαρήΑξία] = @ΣυναλλασΑγορώνΚαθαρήΑξία, [ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών] = @ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών, [ΣυναλλασΑγορώνΤελικήΑξία] = @ΣυναλλασΑγορώνΤελικήΑξία, [ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών] = @ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών, [ΣυναλλασΠίστωση] = @ΣυναλλασΠίστωση, [ΣυναλλασΠωλήσεωνΚαθαρήΑξία] = @ΣυναλλασΠωλήσεωνΚαθαρήΑξία, [ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών] = @ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, [ΣυναλλασΠωλήσεωνΤελικήΑξία] = @ΣυναλλασΠωλήσεωνΤελικήΑξία, [ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών] = @ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών, [ΣυναλλασΧρέωση] = @ΣυναλλασΧρέωση, [ΣυναλλασΛοιπέςΠιστώσεις] = @ΣυναλλασΛοιπέςΠιστώσεις, [ΣυναλλασΛοιπέςΧρεώσεις] = @ΣυναλλασΛοιπέςΧρεώσεις, [ΕπιρεάζειΚτήσεις] = @ΕπιρεάζειΚτήσεις, [ΕπιρεάζειΑναλώσεις] = @ΕπιρεάζειΑναλώσεις, [ΑφοράΕκπτωση] = @ΑφοράΕκπτωση, [ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών] = @ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών, [ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών] = @ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ποσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠίστωσηΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠίστωσηΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠίστωσηΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠίστωσηΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΧρέωσηΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΧρέωσηΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΧρέωσηΠοσότητα", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΧρέωσηΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΑγορώνΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΑγορώνΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΑγορώνΤελικήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΑγορώνΤελικήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠίστωση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠίστωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠωλήσεωνΚαθαρήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠωλήσεωνΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠωλήσεωνΤελικήΑξία", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠωλήσεωνΤελικήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΧρέωση", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΧρέωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΛοιπέςΠιστώσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΛοιπέςΠιστώσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασΛοιπέςΧρεώσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασΛοιπέςΧρεώσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπιρεάζειΚτήσεις", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπιρεάζειΚτήσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπιρεάζειΑναλώσεις", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπιρεάζειΑναλώσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑφοράΕκπτωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑφοράΕκπτωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Ποσότητα], [ΠαραστατικόGUID], [Περιγραφή], [ΑποθήκηςΑγορώνΚαθαρήΑξία], [ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών], [ΑποθήκηςΑγορώνΠοσότητα], [ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών], [ΑποθήκηςΚαθαρήΑξία], [ΑποθήκηςΠίστωσηΑξία], [ΑποθήκηςΠίστωσηΠοσότητα], [ΑποθήκηςΠοσότητα], [ΑποθήκηςΠωλήσεωνΚαθαρήΑξία], [ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών], [ΑποθήκηςΠωλήσεωνΠοσότητα], [ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών], [ΑποθήκηςΧρέωσηΑξία], [ΑποθήκηςΧρέωσηΠοσότητα], [ΣυναλλασΑγορώνΚαθαρήΑξία], [ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών], [ΣυναλλασΑγορώνΤελικήΑξία], [ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών], [ΣυναλλασΠίστωση], [ΣυναλλασΠωλήσεωνΚαθαρήΑξία], [ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών], [ΣυναλλασΠωλήσεωνΤελικήΑξία], [ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών], [ΣυναλλασΧρέωση], [ΣυναλλασΛοιπέςΠιστώσεις], [ΣυναλλασΛοιπέςΧρεώσεις], [ΕπιρεάζειΚτήσεις], [ΕπιρεάζειΑναλώσεις], [ΑφοράΕκπτωση], [ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών], [ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών] FROM [ΠαραστατικάΠαράμετροιΕπιρεάζουν] ORDER BY [Περιγραφή]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable = New evteno2DataSet.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΠαραστατικάΠαράμετροιΕπιρεάζουν")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΕίδηΑποθήκεςTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΕίδηΑποθήκες"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ΚωδικόςΑΠΧ", "ΚωδικόςΑΠΧ")
            tableMapping.ColumnMappings.Add("ΠεριγραφήΑΠΧ", "ΠεριγραφήΑΠΧ")
            tableMapping.ColumnMappings.Add("Διεύθυνση", "Διεύθυνση")
            tableMapping.ColumnMappings.Add("ΤΚ_ΑΠΧ", "ΤΚ_ΑΠΧ")
            tableMapping.ColumnMappings.Add("ΠόληΑΠΧ", "ΠόληΑΠΧ")
            tableMapping.ColumnMappings.Add("ΤηλΑΠΧ", "ΤηλΑΠΧ")
            tableMapping.ColumnMappings.Add("PublID", "PublID")
            tableMapping.ColumnMappings.Add("TreeID", "TreeID")
            tableMapping.ColumnMappings.Add("AA", "AA")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΕίδηΑποθήκες] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΕίδηΑποθήκες] ([id], [ΚωδικόςΑΠΧ], [ΠεριγραφήΑΠΧ], [Διεύθυνση], [ΤΚ_ΑΠΧ], [ΠόληΑΠΧ], [ΤηλΑΠΧ], [PublID], [TreeID], [AA]) VALUES (@id, @ΚωδικόςΑΠΧ, @ΠεριγραφήΑΠΧ, @Διεύθυνση, @ΤΚ_ΑΠΧ, @ΠόληΑΠΧ, @ΤηλΑΠΧ, @PublID, @TreeID, @AA)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΑΠΧ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΑΠΧ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Διεύθυνση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Διεύθυνση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤΚ_ΑΠΧ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤΚ_ΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠόληΑΠΧ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠόληΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤηλΑΠΧ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤηλΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PublID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PublID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TreeID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TreeID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AA", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΕίδηΑποθήκες] SET [id] = @id, [ΚωδικόςΑΠΧ] = @ΚωδικόςΑΠΧ, [ΠεριγραφήΑΠΧ] = @ΠεριγραφήΑΠΧ, [Διεύθυνση] = @Διεύθυνση, [ΤΚ_ΑΠΧ] = @ΤΚ_ΑΠΧ, [ΠόληΑΠΧ] = @ΠόληΑΠΧ, [ΤηλΑΠΧ] = @ΤηλΑΠΧ, [PublID] = @PublID, [TreeID] = @TreeID, [AA] = @AA WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΑΠΧ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΑΠΧ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Διεύθυνση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Διεύθυνση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤΚ_ΑΠΧ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤΚ_ΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠόληΑΠΧ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠόληΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤηλΑΠΧ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤηλΑΠΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PublID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PublID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TreeID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TreeID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AA", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [ΚωδικόςΑΠΧ], [ΠεριγραφήΑΠΧ], [Διεύθυνση], [ΤΚ_ΑΠΧ], [ΠόληΑΠΧ], [ΤηλΑΠΧ], [PublID], [TreeID], [AA] FROM [ΕίδηΑποθήκες]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΕίδηΑποθήκεςDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΕίδηΑποθήκεςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΕίδηΑποθήκεςDataTable = New evteno2DataSet.ΕίδηΑποθήκεςDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΕίδηΑποθήκεςDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΕίδηΑποθήκες")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΧρήματαΚαταστάσειςTableAdapter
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
            Me._connection.ConnectionString = Global.GaltaRix.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΧρήματαΚαταστάσεις"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΧρήματαΚαταστάσεις] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΧρήματαΚαταστάσεις] ([id], [Περιγραφή]) VALUES (@id, @Περιγραφή)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΧρήματαΚαταστάσεις] SET [id] = @id, [Περιγραφή] = @Περιγραφή WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Περιγραφή] FROM [ΧρήματαΚαταστάσεις]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΧρήματαΚαταστάσειςDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΧρήματαΚαταστάσειςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΧρήματαΚαταστάσειςDataTable = New evteno2DataSet.ΧρήματαΚαταστάσειςDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΧρήματαΚαταστάσειςDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΧρήματαΚαταστάσεις")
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

        Private _ΠαραστατικάΟμάδαTableAdapter As ΠαραστατικάΟμάδαTableAdapter

        Private _ΠαραστατικάΠαράμετροιTableAdapter As ΠαραστατικάΠαράμετροιTableAdapter

        Private _ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter As ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter

        Private _ΣυναλΚατΦΠΑTableAdapter As ΣυναλΚατΦΠΑTableAdapter

        Private _ΕίδηΚλάσηΦΠΑTableAdapter As ΕίδηΚλάσηΦΠΑTableAdapter

        Private _ΕίδηΚατΦΠΑTableAdapter As ΕίδηΚατΦΠΑTableAdapter

        Private _ΤρόποιΠληρωμήςTableAdapter As ΤρόποιΠληρωμήςTableAdapter

        Private _ΧρήματαΚαταστάσειςTableAdapter As ΧρήματαΚαταστάσειςTableAdapter

        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property

        Public Property ΠαραστατικάΟμάδαTableAdapter() As ΠαραστατικάΟμάδαTableAdapter
            Get
                Return Me._ΠαραστατικάΟμάδαTableAdapter
            End Get
            Set
                Me._ΠαραστατικάΟμάδαTableAdapter = value
            End Set
        End Property

        Public Property ΠαραστατικάΠαράμετροιTableAdapter() As ΠαραστατικάΠαράμετροιTableAdapter
            Get
                Return Me._ΠαραστατικάΠαράμετροιTableAdapter
            End Get
            Set
                Me._ΠαραστατικάΠαράμετροιTableAdapter = value
            End Set
        End Property

        Public Property ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter() As ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter
            Get
                Return Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter
            End Get
            Set
                Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter = value
            End Set
        End Property

        Public Property ΣυναλΚατΦΠΑTableAdapter() As ΣυναλΚατΦΠΑTableAdapter
            Get
                Return Me._ΣυναλΚατΦΠΑTableAdapter
            End Get
            Set
                Me._ΣυναλΚατΦΠΑTableAdapter = value
            End Set
        End Property

        Public Property ΕίδηΚλάσηΦΠΑTableAdapter() As ΕίδηΚλάσηΦΠΑTableAdapter
            Get
                Return Me._ΕίδηΚλάσηΦΠΑTableAdapter
            End Get
            Set
                Me._ΕίδηΚλάσηΦΠΑTableAdapter = value
            End Set
        End Property

        Public Property ΕίδηΚατΦΠΑTableAdapter() As ΕίδηΚατΦΠΑTableAdapter
            Get
                Return Me._ΕίδηΚατΦΠΑTableAdapter
            End Get
            Set
                Me._ΕίδηΚατΦΠΑTableAdapter = value
            End Set
        End Property

        Public Property ΤρόποιΠληρωμήςTableAdapter() As ΤρόποιΠληρωμήςTableAdapter
            Get
                Return Me._ΤρόποιΠληρωμήςTableAdapter
            End Get
            Set
                Me._ΤρόποιΠληρωμήςTableAdapter = value
            End Set
        End Property

        Public Property ΧρήματαΚαταστάσειςTableAdapter() As ΧρήματαΚαταστάσειςTableAdapter
            Get
                Return Me._ΧρήματαΚαταστάσειςTableAdapter
            End Get
            Set
                Me._ΧρήματαΚαταστάσειςTableAdapter = value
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
                If ((Not (Me._ΠαραστατικάΟμάδαTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΠαραστατικάΟμάδαTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΠαραστατικάΟμάδαTableAdapter.Connection
                End If
                If ((Not (Me._ΠαραστατικάΠαράμετροιTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΠαραστατικάΠαράμετροιTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΠαραστατικάΠαράμετροιTableAdapter.Connection
                End If
                If ((Not (Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.Connection
                End If
                If ((Not (Me._ΣυναλΚατΦΠΑTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΣυναλΚατΦΠΑTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΣυναλΚατΦΠΑTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηΚλάσηΦΠΑTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηΚλάσηΦΠΑTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηΚλάσηΦΠΑTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηΚατΦΠΑTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηΚατΦΠΑTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηΚατΦΠΑTableAdapter.Connection
                End If
                If ((Not (Me._ΤρόποιΠληρωμήςTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΤρόποιΠληρωμήςTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΤρόποιΠληρωμήςTableAdapter.Connection
                End If
                If ((Not (Me._ΧρήματαΚαταστάσειςTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΧρήματαΚαταστάσειςTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΧρήματαΚαταστάσειςTableAdapter.Connection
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
        Public Overridable Function UpdateAll(ByVal dataSet As evteno2DataSet) As Integer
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
                If (Not (Me._ΠαραστατικάΟμάδαTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΠαραστατικάΟμάδαTableAdapter.Connection
                    Dim adapter As ΠαραστατικάΟμάδαTableAdapter = Me._ΠαραστατικάΟμάδαTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΠαραστατικάΟμάδαTableAdapter.Connection = workConnection
                    Me._ΠαραστατικάΟμάδαTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΠαραστατικάΟμάδα, Global.System.Data.DataTable), Me._ΠαραστατικάΟμάδαTableAdapter.Adapter))
                End If
                If (Not (Me._ΠαραστατικάΠαράμετροιTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΠαραστατικάΠαράμετροιTableAdapter.Connection
                    Dim adapter As ΠαραστατικάΠαράμετροιTableAdapter = Me._ΠαραστατικάΠαράμετροιTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΠαραστατικάΠαράμετροιTableAdapter.Connection = workConnection
                    Me._ΠαραστατικάΠαράμετροιTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΠαραστατικάΠαράμετροι, Global.System.Data.DataTable), Me._ΠαραστατικάΠαράμετροιTableAdapter.Adapter))
                End If
                If (Not (Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.Connection
                    Dim adapter As ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter = Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.Connection = workConnection
                    Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτ, Global.System.Data.DataTable), Me._ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.Adapter))
                End If
                If (Not (Me._ΣυναλΚατΦΠΑTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΣυναλΚατΦΠΑTableAdapter.Connection
                    Dim adapter As ΣυναλΚατΦΠΑTableAdapter = Me._ΣυναλΚατΦΠΑTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΣυναλΚατΦΠΑTableAdapter.Connection = workConnection
                    Me._ΣυναλΚατΦΠΑTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΣυναλΚατΦΠΑ, Global.System.Data.DataTable), Me._ΣυναλΚατΦΠΑTableAdapter.Adapter))
                End If
                If (Not (Me._ΕίδηΚλάσηΦΠΑTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηΚλάσηΦΠΑTableAdapter.Connection
                    Dim adapter As ΕίδηΚλάσηΦΠΑTableAdapter = Me._ΕίδηΚλάσηΦΠΑTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηΚλάσηΦΠΑTableAdapter.Connection = workConnection
                    Me._ΕίδηΚλάσηΦΠΑTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΕίδηΚλάσηΦΠΑ, Global.System.Data.DataTable), Me._ΕίδηΚλάσηΦΠΑTableAdapter.Adapter))
                End If
                If (Not (Me._ΕίδηΚατΦΠΑTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηΚατΦΠΑTableAdapter.Connection
                    Dim adapter As ΕίδηΚατΦΠΑTableAdapter = Me._ΕίδηΚατΦΠΑTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηΚατΦΠΑTableAdapter.Connection = workConnection
                    Me._ΕίδηΚατΦΠΑTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΕίδηΚατΦΠΑ, Global.System.Data.DataTable), Me._ΕίδηΚατΦΠΑTableAdapter.Adapter))
                End If
                If (Not (Me._ΤρόποιΠληρωμήςTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΤρόποιΠληρωμήςTableAdapter.Connection
                    Dim adapter As ΤρόποιΠληρωμήςTableAdapter = Me._ΤρόποιΠληρωμήςTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΤρόποιΠληρωμήςTableAdapter.Connection = workConnection
                    Me._ΤρόποιΠληρωμήςTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΤρόποιΠληρωμής, Global.System.Data.DataTable), Me._ΤρόποιΠληρωμήςTableAdapter.Adapter))
                End If
                If (Not (Me._ΧρήματαΚαταστάσειςTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΧρήματαΚαταστάσειςTableAdapter.Connection
                    Dim adapter As ΧρήματαΚαταστάσειςTableAdapter = Me._ΧρήματαΚαταστάσειςTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΧρήματαΚαταστάσειςTableAdapter.Connection = workConnection
                    Me._ΧρήματαΚαταστάσειςTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΧρήματαΚαταστάσεις, Global.System.Data.DataTable), Me._ΧρήματαΚαταστάσειςTableAdapter.Adapter))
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
