Namespace Evteno2DataSetTableAdapters
    Partial Public Class ΕίδηTableAdapter

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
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
            Me._connection.ConnectionString = Global.TortaVex.My.MySettings.Default.evteno2ConnectionString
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

        Public Overloads Overridable Function Fill(ByVal dataTable As Evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As Evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As Evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable = New Evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As Evteno2DataSet.ΕίδηΚλάσηΦΠΑDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As Evteno2DataSet) As Integer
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
    Partial Public Class ΕίδηΜονΜέτρTableAdapter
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
            tableMapping.DataSetTable = "ΕίδηΜονΜέτρ"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("ΠεριγραφήΞενη", "ΠεριγραφήΞενη")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΕίδηΜονΜέτρ] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΕίδηΜονΜέτρ] ([id], [Περιγραφή], [ΠεριγραφήΞενη]) VALUES (@id, @Περιγραφή, @ΠεριγραφήΞενη)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΞενη", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΞενη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΕίδηΜονΜέτρ] SET [id] = @id, [Περιγραφή] = @Περιγραφή, [ΠεριγραφήΞενη] = @ΠεριγραφήΞενη WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΞενη", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΞενη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Περιγραφή], [ΠεριγραφήΞενη] FROM [ΕίδηΜονΜέτρ] ORDER BY [Περιγραφή]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Evteno2DataSet.ΕίδηΜονΜέτρDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As Evteno2DataSet.ΕίδηΜονΜέτρDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As Evteno2DataSet.ΕίδηΜονΜέτρDataTable = New Evteno2DataSet.ΕίδηΜονΜέτρDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As Evteno2DataSet.ΕίδηΜονΜέτρDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As Evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΕίδηΜονΜέτρ")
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
    Partial Public Class ΕίδηΠρομηθευτέςTableAdapter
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
            tableMapping.DataSetTable = "ΕίδηΠρομηθευτές"
            tableMapping.ColumnMappings.Add("ΚωδικοποίσήΤου", "ΚωδικοποίσήΤου")
            tableMapping.ColumnMappings.Add("idΕίδους", "idΕίδους")
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Βασικός", "Βασικός")
            tableMapping.ColumnMappings.Add("ΠρομηθευτήςGUID", "ΠρομηθευτήςGUID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΕίδηΠρομηθευτές] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΕίδηΠρομηθευτές] ([ΚωδικοποίσήΤου], [idΕίδους], [id], [Βασικός], [ΠρομηθευτήςGUID]) VALUES (@ΚωδικοποίσήΤου, @idΕίδους, @id, @Βασικός, @ΠρομηθευτήςGUID)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικοποίσήΤου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικοποίσήΤου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@idΕίδους", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "idΕίδους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Βασικός", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Βασικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠρομηθευτήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠρομηθευτήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΕίδηΠρομηθευτές] SET [ΚωδικοποίσήΤου] = @ΚωδικοποίσήΤου, [idΕίδους] = @idΕίδους, [id] = @id, [Βασικός] = @Βασικός, [ΠρομηθευτήςGUID] = @ΠρομηθευτήςGUID WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικοποίσήΤου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικοποίσήΤου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@idΕίδους", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "idΕίδους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Βασικός", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Βασικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠρομηθευτήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠρομηθευτήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [ΚωδικοποίσήΤου], [idΕίδους], [id], [Βασικός], [ΠρομηθευτήςGUID] FROM [ΕίδηΠρομηθευτές]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT [ΚωδικοποίσήΤου], [idΕίδους], [id], [Βασικός], [ΠρομηθευτήςGUID] FROM [ΕίδηΠρομηθευτές] WHERE ([idΕίδους] = @idΕίδους)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@idΕίδους", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "idΕίδους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable = New Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function FillBy_idΕίδους(ByVal dataTable As Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable, ByVal idΕίδους As Global.System.Guid) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(idΕίδους,Global.System.Guid)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetDataBy_idΕίδους(ByVal idΕίδους As Global.System.Guid) As Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(idΕίδους,Global.System.Guid)
            Dim dataTable As Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable = New Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As Evteno2DataSet.ΕίδηΠρομηθευτέςDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As Evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΕίδηΠρομηθευτές")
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
    Partial Public Class ΣυναλλασσόμενοιTableAdapter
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
            tableMapping.DataSetTable = "Συναλλασσόμενοι"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Επωνυμία", "Επωνυμία")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Κωδικός], [Επωνυμία] FROM [Συναλλασσόμενοι]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Συναλλασσόμενοι.[id], Συναλλασσόμενοι.[Κωδικός], Συναλλασσόμενοι.[Επωνυμία] FROM [Συναλλασσόμενοι] INNER JOIN [ΣυναλΚατηγορίες] ON Συναλλασσόμενοι.[ΚατηγορίαGUID] = ΣυναλΚατηγορίες.[id] WHERE (ΣυναλΚατηγορίες.[Περιγραφή] = N'Προμηθευτές') ORDER BY Συναλλασσόμενοι.[Επωνυμία]"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Evteno2DataSet.ΣυναλλασσόμενοιDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As Evteno2DataSet.ΣυναλλασσόμενοιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As Evteno2DataSet.ΣυναλλασσόμενοιDataTable = New Evteno2DataSet.ΣυναλλασσόμενοιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function FillBy_Προμηθευτές(ByVal dataTable As Evteno2DataSet.ΣυναλλασσόμενοιDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetDataBy_Προμηθευτές() As Evteno2DataSet.ΣυναλλασσόμενοιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Dim dataTable As Evteno2DataSet.ΣυναλλασσόμενοιDataTable = New Evteno2DataSet.ΣυναλλασσόμενοιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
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

        Private _ΕίδηΚατηγορίεςTableAdapter As ΕίδηΚατηγορίεςTableAdapter

        Private _ΕίδηΚλάσηΦΠΑTableAdapter As ΕίδηΚλάσηΦΠΑTableAdapter

        Private _ΕίδηΜονΜέτρTableAdapter As ΕίδηΜονΜέτρTableAdapter

        Private _ΕίδηTableAdapter As ΕίδηTableAdapter

        Private _ΕίδηBarCodesTableAdapter As ΕίδηBarCodesTableAdapter

        Private _ΕίδηΕναλλΜΜTableAdapter As ΕίδηΕναλλΜΜTableAdapter

        Private _ΕίδηΠρομηθευτέςTableAdapter As ΕίδηΠρομηθευτέςTableAdapter

        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property

        Public Property ΕίδηΚατηγορίεςTableAdapter() As ΕίδηΚατηγορίεςTableAdapter
            Get
                Return Me._ΕίδηΚατηγορίεςTableAdapter
            End Get
            Set
                Me._ΕίδηΚατηγορίεςTableAdapter = value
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

        Public Property ΕίδηΜονΜέτρTableAdapter() As ΕίδηΜονΜέτρTableAdapter
            Get
                Return Me._ΕίδηΜονΜέτρTableAdapter
            End Get
            Set
                Me._ΕίδηΜονΜέτρTableAdapter = value
            End Set
        End Property

        Public Property ΕίδηTableAdapter() As ΕίδηTableAdapter
            Get
                Return Me._ΕίδηTableAdapter
            End Get
            Set
                Me._ΕίδηTableAdapter = value
            End Set
        End Property

        Public Property ΕίδηBarCodesTableAdapter() As ΕίδηBarCodesTableAdapter
            Get
                Return Me._ΕίδηBarCodesTableAdapter
            End Get
            Set
                Me._ΕίδηBarCodesTableAdapter = value
            End Set
        End Property

        Public Property ΕίδηΕναλλΜΜTableAdapter() As ΕίδηΕναλλΜΜTableAdapter
            Get
                Return Me._ΕίδηΕναλλΜΜTableAdapter
            End Get
            Set
                Me._ΕίδηΕναλλΜΜTableAdapter = value
            End Set
        End Property

        Public Property ΕίδηΠρομηθευτέςTableAdapter() As ΕίδηΠρομηθευτέςTableAdapter
            Get
                Return Me._ΕίδηΠρομηθευτέςTableAdapter
            End Get
            Set
                Me._ΕίδηΠρομηθευτέςTableAdapter = value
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
                If ((Not (Me._ΕίδηΚατηγορίεςTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηΚατηγορίεςTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηΚατηγορίεςTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηΚλάσηΦΠΑTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηΚλάσηΦΠΑTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηΚλάσηΦΠΑTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηΜονΜέτρTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηΜονΜέτρTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηΜονΜέτρTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηBarCodesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηBarCodesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηBarCodesTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηΕναλλΜΜTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηΕναλλΜΜTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηΕναλλΜΜTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηΠρομηθευτέςTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηΠρομηθευτέςTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηΠρομηθευτέςTableAdapter.Connection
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
        Public Overridable Function UpdateAll(ByVal dataSet As Evteno2DataSet) As Integer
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
                If (Not (Me._ΕίδηΚατηγορίεςTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηΚατηγορίεςTableAdapter.Connection
                    Dim adapter As ΕίδηΚατηγορίεςTableAdapter = Me._ΕίδηΚατηγορίεςTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηΚατηγορίεςTableAdapter.Connection = workConnection
                    Me._ΕίδηΚατηγορίεςTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΕίδηΚατηγορίες, Global.System.Data.DataTable), Me._ΕίδηΚατηγορίεςTableAdapter.Adapter))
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
                If (Not (Me._ΕίδηΜονΜέτρTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηΜονΜέτρTableAdapter.Connection
                    Dim adapter As ΕίδηΜονΜέτρTableAdapter = Me._ΕίδηΜονΜέτρTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηΜονΜέτρTableAdapter.Connection = workConnection
                    Me._ΕίδηΜονΜέτρTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΕίδηΜονΜέτρ, Global.System.Data.DataTable), Me._ΕίδηΜονΜέτρTableAdapter.Adapter))
                End If
                If (Not (Me._ΕίδηTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηTableAdapter.Connection
                    Dim adapter As ΕίδηTableAdapter = Me._ΕίδηTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηTableAdapter.Connection = workConnection
                    Me._ΕίδηTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.Είδη, Global.System.Data.DataTable), Me._ΕίδηTableAdapter.Adapter))
                End If
                If (Not (Me._ΕίδηBarCodesTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηBarCodesTableAdapter.Connection
                    Dim adapter As ΕίδηBarCodesTableAdapter = Me._ΕίδηBarCodesTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηBarCodesTableAdapter.Connection = workConnection
                    Me._ΕίδηBarCodesTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΕίδηBarCodes, Global.System.Data.DataTable), Me._ΕίδηBarCodesTableAdapter.Adapter))
                End If
                If (Not (Me._ΕίδηΕναλλΜΜTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηΕναλλΜΜTableAdapter.Connection
                    Dim adapter As ΕίδηΕναλλΜΜTableAdapter = Me._ΕίδηΕναλλΜΜTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηΕναλλΜΜTableAdapter.Connection = workConnection
                    Me._ΕίδηΕναλλΜΜTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΕίδηΕναλλΜΜ, Global.System.Data.DataTable), Me._ΕίδηΕναλλΜΜTableAdapter.Adapter))
                End If
                If (Not (Me._ΕίδηΠρομηθευτέςTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηΠρομηθευτέςTableAdapter.Connection
                    Dim adapter As ΕίδηΠρομηθευτέςTableAdapter = Me._ΕίδηΠρομηθευτέςTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηΠρομηθευτέςTableAdapter.Connection = workConnection
                    Me._ΕίδηΠρομηθευτέςTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΕίδηΠρομηθευτές, Global.System.Data.DataTable), Me._ΕίδηΠρομηθευτέςTableAdapter.Adapter))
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
