Namespace ΛισταΠαραστατικώνDataSetTableAdapters
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΕίδηΠαραστατικούTableAdapter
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
            Me._connection.ConnectionString = Global.zenmetor.My.MySettings.Default.Evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΕίδηΠαραστατικού"
            tableMapping.ColumnMappings.Add("ΠαραστατικόGUID", "ΠαραστατικόGUID")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("Κατηγορίας", "Κατηγορίας")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT DISTINCT ΚινήσειςΕιδών.ΠαραστατικόGUID, Είδη.Κωδικός, Είδη.Περιγραφή, ΕιδώνΛογιστικήΟμάδα.Περιγραφή AS Κατηγορίας"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM ΚινήσειςΕιδών"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN Είδη ON ΚινήσειςΕιδών.ΕίδουςGUID = Είδη.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN ΕιδώνΛογιστικήΟμάδα ON Είδη.ΕιδώνΛογιστικήΟμάδαGUID = ΕιδώνΛογιστικήΟμάδα.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN Παραστατικά ON ΚινήσειςΕιδών.ΠαραστατικόGUID = Παραστατικά.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Είδη.Κωδικός"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As ΛισταΠαραστατικώνDataSet.ΕίδηΠαραστατικούDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As ΛισταΠαραστατικώνDataSet.ΕίδηΠαραστατικούDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ΛισταΠαραστατικώνDataSet.ΕίδηΠαραστατικούDataTable = New ΛισταΠαραστατικώνDataSet.ΕίδηΠαραστατικούDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΛαθηΠαραμετροποιησηςTableAdapter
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
            Me._connection.ConnectionString = Global.zenmetor.My.MySettings.Default.Evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΛαθηΠαραμετροποιησης"
            tableMapping.ColumnMappings.Add("Λάθος", "Λάθος")
            tableMapping.ColumnMappings.Add("Τιμή", "Τιμή")
            tableMapping.ColumnMappings.Add("Περισσότερα", "Περισσότερα")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT N'Σειρά παραστατικού χωρίς είδος παραστατικού ΑΑΔΕ' AS Λάθος, ΠαραστατικάΠαράμετροι.Περιγραφή AS Τιμή,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       Παραστατικά.Παραστατικό AS Περισσότερα"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM Παραστατικά"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN @hm1 AND @hm2 AND ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  AND ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, '') = ''"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT N'Συνδυασμός λογιστικών ομάδων χωρίς χαρακτηρισμό ΑΑΔΕ' AS Λάθος,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       ISNULL(ΕιδώνΛογιστικήΟμάδα.Περιγραφή, '') + ' / ' + ISNULL(ΣυναλΚατΦΠΑ.Περιγραφή, '') + ' / ' + ISNULL(ΜοντέλοΣύνδεσηςΜεΛογιστική.Περιγραφή, '') AS Τιμή,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       Παραστατικά.Παραστατικό AS Περισσότερα"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN Παραστατικά ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID = Παραστατικά.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN ΕιδώνΛογιστικήΟμάδα ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ειδώνΛογιστικήΟμάδαGUID = ΕιδώνΛογιστικήΟμάδα.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN ΣυναλΚατΦΠΑ ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.κατηγορίαΦορολογίαςGUID = ΣυναλΚατΦΠΑ.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN ΜοντέλοΣύνδεσηςΜεΛογιστική ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.μοντέλοςΣύνδεσηςGUID = ΜοντέλοΣύνδεσηςΜεΛογιστική.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN @hm1 AND @hm2 AND ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  AND ISNULL(ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, '') = ''"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Λάθος, Τιμή"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT N'Σειρά παραστατικού χωρίς είδος παραστατικού ΑΑΔΕ' AS Λάθος, ΠαραστατικάΠαράμετροι.Περιγραφή AS Τιμή,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       Παραστατικά.Παραστατικό AS Περισσότερα"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM Παραστατικά"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN @hm1 AND @hm2 AND ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  AND ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, '') = ''"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT N'Συνδυασμός λογιστικών ομάδων χωρίς χαρακτηρισμό ΑΑΔΕ' AS Λάθος,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       ISNULL(ΕιδώνΛογιστικήΟμάδα.Περιγραφή, '') + ' / ' + ISNULL(ΣυναλΚατΦΠΑ.Περιγραφή, '') + ' / ' + ISNULL(ΜοντέλοΣύνδεσηςΜεΛογιστική.Περιγραφή, '') AS Τιμή,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       Παραστατικά.Παραστατικό AS Περισσότερα"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN Παραστατικά ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID = Παραστατικά.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN ΕιδώνΛογιστικήΟμάδα ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ειδώνΛογιστικήΟμάδαGUID = ΕιδώνΛογιστικήΟμάδα.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN ΣυναλΚατΦΠΑ ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.κατηγορίαΦορολογίαςGUID = ΣυναλΚατΦΠΑ.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT OUTER JOIN ΜοντέλοΣύνδεσηςΜεΛογιστική ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.μοντέλοςΣύνδεσηςGUID = ΜοντέλοΣύνδεσηςΜεΛογιστική.id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN @hm1 AND @hm2 AND ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') = 'Διαβίβαση'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  AND ISNULL(ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, '') = ''"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Λάθος, Τιμή"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@hm1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@hm2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As ΛισταΠαραστατικώνDataSet.ΛαθηΠαραμετροποιησηςDataTable, ByVal hm1 As Date, ByVal hm2 As Date) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(hm2,Date)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData(ByVal hm1 As Date, ByVal hm2 As Date) As ΛισταΠαραστατικώνDataSet.ΛαθηΠαραμετροποιησηςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(hm1,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(hm2,Date)
            Dim dataTable As ΛισταΠαραστατικώνDataSet.ΛαθηΠαραμετροποιησηςDataTable = New ΛισταΠαραστατικώνDataSet.ΛαθηΠαραμετροποιησηςDataTable()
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

        Private _ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter

        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property

        Public Property ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter() As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter
            Get
                Return Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter
            End Get
            Set
                Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter = value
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
                If ((Not (Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter.Connection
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
        Public Overridable Function UpdateAll(ByVal dataSet As ΛισταΠαραστατικώνDataSet) As Integer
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
                If (Not (Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter.Connection
                    Dim adapter As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter = Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter.Connection = workConnection
                    Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί, Global.System.Data.DataTable), Me._ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter.Adapter))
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
