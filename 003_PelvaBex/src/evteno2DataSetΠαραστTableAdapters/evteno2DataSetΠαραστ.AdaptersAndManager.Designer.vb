Namespace evteno2DataSetΠαραστTableAdapters
    Partial Public Class ΚινήσειςΕιδώνTableAdapter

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
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
        End Sub


        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [ΠαραστατικόGUID], [ΕίδουςGUID], [Ποσότητα], [Τιμή], [ΑξίαΕκπτωσης], [ΚατηγορίαΦΠΑΕιδώνGUID], [Αξία], [ΑξίαΦΠΑ], [ΤελικήΑξία], [Σχόλιο], [ΠοσοστόΕκπτωσης], [Σειρά], [ΧρώμαGUID], [ΜέγεθοςGUID], [ΠαρτίδαςGUID], [ΑυτόματοΣχόλιοΓραμμής], [ΑΠΧ_GUID], [ΜονάδαΜέτρησηςGUID], [ΠοσότηταΜονάδαΜέτρησης], [ΠοσοστόΕκπτ1], [ΑξίαΕκπτ1], [ΕιδικόΚείμενο1], [ΕιδικόΚείμενο2], [ΠοσοστόΚρατήσεων], [ΑξίαΚρατήσεων], [ΕιδικήΑξία1], [ΕιδικήΑξία2], [ΕιδικήΑξία3], [Int1], [ΣΝΕίδους], [ΤιμήΜονΜέτρησης], [LastUpdate], [Num1ForRecalc], [ΣυντΧρεώσηςΠοσότητας], [ΣυντΠίστωσηςΠοσότητας], [ΣυντΧρεώσηςΑξίας], [ΣυντΠίστωσηςΑξίας], [Ακυρωμένο], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Ημερομηνία1], [Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], [Αριθμός1], [Αριθμός2], [Αριθμός3], [Αριθμός4], [ΚωδικόςΕίδους], [CE], [Ελεγχος], [ΕργουGUID], [ΣυνΚαθαρόΒάρος], [ΣυνΜικτόΒάρος], [Κόλα], [ΕίδηΚλάσηΦΠΑ], [Δώρο], [ΠεριγραφήΕίδους], [ΠεριγραφήΜονΜέτρησης], [ΑναλογίαΜονΜέτρησης], [ΣυνδεδεμένοςΛογαριασμός], [ΣυνΚαθαρόΒάροςΚιβωτίου], [ΣυνΜικτόΒάροςΚιβωτίου], [Σχόλια], [ΣυντΠοσότΠαραγγΠωλ], [ΣυντΠοσότΠαραγγΑγο], [Οξύτητα] FROM [ΚινήσειςΕιδών] ORDER BY [Σειρά]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT [id], [ΠαραστατικόGUID], [ΕίδουςGUID], [Ποσότητα], [Τιμή], [ΑξίαΕκπτωσης], [ΚατηγορίαΦΠΑΕιδώνGUID], [Αξία], [ΑξίαΦΠΑ], [ΤελικήΑξία], [Σχόλιο], [ΠοσοστόΕκπτωσης], [Σειρά], [ΧρώμαGUID], [ΜέγεθοςGUID], [ΠαρτίδαςGUID], [ΑυτόματοΣχόλιοΓραμμής], [ΑΠΧ_GUID], [ΜονάδαΜέτρησηςGUID], [ΠοσότηταΜονάδαΜέτρησης], [ΠοσοστόΕκπτ1], [ΑξίαΕκπτ1], [ΕιδικόΚείμενο1], [ΕιδικόΚείμενο2], [ΠοσοστόΚρατήσεων], [ΑξίαΚρατήσεων], [ΕιδικήΑξία1], [ΕιδικήΑξία2], [ΕιδικήΑξία3], [Int1], [ΣΝΕίδους], [ΤιμήΜονΜέτρησης], [LastUpdate], [Num1ForRecalc], [ΣυντΧρεώσηςΠοσότητας], [ΣυντΠίστωσηςΠοσότητας], [ΣυντΧρεώσηςΑξίας], [ΣυντΠίστωσηςΑξίας], [Ακυρωμένο], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Ημερομηνία1], [Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], [Αριθμός1], [Αριθμός2], [Αριθμός3], [Αριθμός4], [ΚωδικόςΕίδους], [CE], [Ελεγχος], [ΕργουGUID], [ΣυνΚαθαρόΒάρος], [ΣυνΜικτόΒάρος], [Κόλα], [ΕίδηΚλάσηΦΠΑ], [Δώρο], [ΠεριγραφήΕίδους], [ΠεριγραφήΜονΜέτρησης], [ΑναλογίαΜονΜέτρησης], [ΣυνδεδεμένοςΛογαριασμός], [ΣυνΚαθαρόΒάροςΚιβωτίου], [ΣυνΜικτόΒάροςΚιβωτίου], [Σχόλια], [ΣυντΠοσότΠαραγγΠωλ], [ΣυντΠοσότΠαραγγΑγο], [Οξύτητα] FROM [ΚινήσειςΕιδών] WHERE ([ΠαραστατικόGUID] = @ΠαραστατικόGUID) ORDER BY [Σειρά]"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub


        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable = New evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function FillBy_ΠαραστατικόGUID(ByVal dataTable As evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable, ByVal ΠαραστατικόGUID As Global.System.Guid) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ΠαραστατικόGUID,Global.System.Guid)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetDataBy_ΠαραστατικόGUID(ByVal ΠαραστατικόGUID As Global.System.Guid) As evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ΠαραστατικόGUID,Global.System.Guid)
            Dim dataTable As evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable = New evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function


        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΚινήσειςΕιδώνDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
            Return Me.Adapter.Update(dataSet, "ΚινήσειςΕιδών")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

    End Class
    Partial Public Class ΠαραστατικάTableAdapter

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
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter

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
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
        End Sub


        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Ποσότητα], [ΠαραστατικόGUID], [Περιγραφή], [ΑποθήκηςΑγορώνΚαθαρήΑξία], [ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών], [ΑποθήκηςΑγορώνΠοσότητα], [ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών], [ΑποθήκηςΚαθαρήΑξία], [ΑποθήκηςΠίστωσηΑξία], [ΑποθήκηςΠίστωσηΠοσότητα], [ΑποθήκηςΠοσότητα], [ΑποθήκηςΠωλήσεωνΚαθαρήΑξία], [ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών], [ΑποθήκηςΠωλήσεωνΠοσότητα], [ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών], [ΑποθήκηςΧρέωσηΑξία], [ΑποθήκηςΧρέωσηΠοσότητα], [ΣυναλλασΑγορώνΚαθαρήΑξία], [ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών], [ΣυναλλασΑγορώνΤελικήΑξία], [ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών], [ΣυναλλασΠίστωση], [ΣυναλλασΠωλήσεωνΚαθαρήΑξία], [ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών], [ΣυναλλασΠωλήσεωνΤελικήΑξία], [ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών], [ΣυναλλασΧρέωση], [ΣυναλλασΛοιπέςΠιστώσεις], [ΣυναλλασΛοιπέςΧρεώσεις], [ΕπιρεάζειΚτήσεις], [ΕπιρεάζειΑναλώσεις], [ΑφοράΕκπτωση] FROM [ΠαραστατικάΠαράμετροιΕπιρεάζουν] ORDER BY [Περιγραφή]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub


        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable = New evteno2DataSetΠαραστ.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function


        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
            Return Me.Adapter.Update(dataSet, "ΠαραστατικάΠαράμετροιΕπιρεάζουν")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function


        Public Overloads Overridable Function Update(ByVal id As Global.System.Guid, ByVal Ποσότητα As Global.System.Nullable(Of Integer), ByVal ΠαραστατικόGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Περιγραφή As String, ByVal ΑποθήκηςΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΑγορώνΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠίστωσηΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠίστωσηΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠωλήσεωνΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΧρέωσηΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΧρέωσηΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΑγορώνΤελικήΑξία As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠίστωση As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠωλήσεωνΤελικήΑξία As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΧρέωση As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΛοιπέςΠιστώσεις As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΛοιπέςΧρεώσεις As Global.System.Nullable(Of Integer), ByVal ΕπιρεάζειΚτήσεις As Global.System.Nullable(Of Boolean), ByVal ΕπιρεάζειΑναλώσεις As Global.System.Nullable(Of Boolean), ByVal ΑφοράΕκπτωση As Global.System.Nullable(Of Boolean), ByVal Original_id As Global.System.Guid, ByVal Original_Ποσότητα As Global.System.Nullable(Of Integer), ByVal Original_ΠαραστατικόGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Original_Περιγραφή As String, ByVal Original_ΑποθήκηςΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΑγορώνΠοσότητα As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΠίστωσηΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΠίστωσηΠοσότητα As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΠοσότητα As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΠωλήσεωνΠοσότητα As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΧρέωσηΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΑποθήκηςΧρέωσηΠοσότητα As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΑγορώνΤελικήΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΠίστωση As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΠωλήσεωνΤελικήΑξία As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΧρέωση As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΛοιπέςΠιστώσεις As Global.System.Nullable(Of Integer), ByVal Original_ΣυναλλασΛοιπέςΧρεώσεις As Global.System.Nullable(Of Integer), ByVal Original_ΕπιρεάζειΚτήσεις As Global.System.Nullable(Of Boolean), ByVal Original_ΕπιρεάζειΑναλώσεις As Global.System.Nullable(Of Boolean), ByVal Original_ΑφοράΕκπτωση As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = id
            If (Ποσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Ποσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = ΠαραστατικόGUID.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Περιγραφή
            End If
            If (ΑποθήκηςΑγορώνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = ΑποθήκηςΑγορώνΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΑγορώνΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = ΑποθήκηςΑγορώνΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = ΑποθήκηςΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠίστωσηΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = ΑποθήκηςΠίστωσηΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠίστωσηΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = ΑποθήκηςΠίστωσηΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = ΑποθήκηςΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠωλήσεωνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = ΑποθήκηςΠωλήσεωνΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠωλήσεωνΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = ΑποθήκηςΠωλήσεωνΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΧρέωσηΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = ΑποθήκηςΧρέωσηΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΧρέωσηΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = ΑποθήκηςΧρέωσηΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΑγορώνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = ΣυναλλασΑγορώνΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΑγορώνΤελικήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = ΣυναλλασΑγορώνΤελικήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠίστωση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = ΣυναλλασΠίστωση.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠωλήσεωνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = ΣυναλλασΠωλήσεωνΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠωλήσεωνΤελικήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = ΣυναλλασΠωλήσεωνΤελικήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΧρέωση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = ΣυναλλασΧρέωση.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΛοιπέςΠιστώσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = ΣυναλλασΛοιπέςΠιστώσεις.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΛοιπέςΧρεώσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = ΣυναλλασΛοιπέςΧρεώσεις.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ΕπιρεάζειΚτήσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = ΕπιρεάζειΚτήσεις.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ΕπιρεάζειΑναλώσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = ΕπιρεάζειΑναλώσεις.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ΑφοράΕκπτωση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = ΑφοράΕκπτωση.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(33).Value = Original_id
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(If((Original_Ποσότητα.HasValue = false), 1, 0),Object)
            If (Original_Ποσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Original_Ποσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(If((Original_ΠαραστατικόGUID.HasValue = false), 1, 0),Object)
            If (Original_ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Original_ΠαραστατικόGUID.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(If((Original_Περιγραφή Is Nothing), 1, 0),Object)
            If (Original_Περιγραφή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Original_Περιγραφή
            End If
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(If((Original_ΑποθήκηςΑγορώνΚαθαρήΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΑγορώνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Original_ΑποθήκηςΑγορώνΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(If((Original_ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Original_ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(If((Original_ΑποθήκηςΑγορώνΠοσότητα.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΑγορώνΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Original_ΑποθήκηςΑγορώνΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(46).Value = CType(If((Original_ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Original_ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(If((Original_ΑποθήκηςΚαθαρήΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Original_ΑποθήκηςΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(If((Original_ΑποθήκηςΠίστωσηΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΠίστωσηΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Original_ΑποθήκηςΠίστωσηΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(If((Original_ΑποθήκηςΠίστωσηΠοσότητα.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΠίστωσηΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Original_ΑποθήκηςΠίστωσηΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(If((Original_ΑποθήκηςΠοσότητα.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Original_ΑποθήκηςΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(56).Value = CType(If((Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(58).Value = CType(If((Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(If((Original_ΑποθήκηςΠωλήσεωνΠοσότητα.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΠωλήσεωνΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Original_ΑποθήκηςΠωλήσεωνΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(If((Original_ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Original_ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(64).Value = CType(If((Original_ΑποθήκηςΧρέωσηΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΧρέωσηΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Original_ΑποθήκηςΧρέωσηΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(66).Value = CType(If((Original_ΑποθήκηςΧρέωσηΠοσότητα.HasValue = false), 1, 0),Object)
            If (Original_ΑποθήκηςΧρέωσηΠοσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Original_ΑποθήκηςΧρέωσηΠοσότητα.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(68).Value = CType(If((Original_ΣυναλλασΑγορώνΚαθαρήΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΑγορώνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Original_ΣυναλλασΑγορώνΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(70).Value = CType(If((Original_ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Original_ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(72).Value = CType(If((Original_ΣυναλλασΑγορώνΤελικήΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΑγορώνΤελικήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Original_ΣυναλλασΑγορώνΤελικήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(74).Value = CType(If((Original_ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Original_ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(76).Value = CType(If((Original_ΣυναλλασΠίστωση.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΠίστωση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Original_ΣυναλλασΠίστωση.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(78).Value = CType(If((Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(80).Value = CType(If((Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(82).Value = CType(If((Original_ΣυναλλασΠωλήσεωνΤελικήΑξία.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΠωλήσεωνΤελικήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Original_ΣυναλλασΠωλήσεωνΤελικήΑξία.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(84).Value = CType(If((Original_ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Original_ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(86).Value = CType(If((Original_ΣυναλλασΧρέωση.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΧρέωση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = Original_ΣυναλλασΧρέωση.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(88).Value = CType(If((Original_ΣυναλλασΛοιπέςΠιστώσεις.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΛοιπέςΠιστώσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = Original_ΣυναλλασΛοιπέςΠιστώσεις.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(90).Value = CType(If((Original_ΣυναλλασΛοιπέςΧρεώσεις.HasValue = false), 1, 0),Object)
            If (Original_ΣυναλλασΛοιπέςΧρεώσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Original_ΣυναλλασΛοιπέςΧρεώσεις.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(92).Value = CType(If((Original_ΕπιρεάζειΚτήσεις.HasValue = false), 1, 0),Object)
            If (Original_ΕπιρεάζειΚτήσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = Original_ΕπιρεάζειΚτήσεις.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(94).Value = CType(If((Original_ΕπιρεάζειΑναλώσεις.HasValue = false), 1, 0),Object)
            If (Original_ΕπιρεάζειΑναλώσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Original_ΕπιρεάζειΑναλώσεις.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(96).Value = CType(If((Original_ΑφοράΕκπτωση.HasValue = false), 1, 0),Object)
            If (Original_ΑφοράΕκπτωση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Original_ΑφοράΕκπτωση.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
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

    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΤρόποιΠληρωμήςTableAdapter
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
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΤρόποιΠληρωμής"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("ΕμφάνισηΚίνησηςΕίσπραξης", "ΕμφάνισηΚίνησηςΕίσπραξης")
            tableMapping.ColumnMappings.Add("ΠαραστατικούΚωδικόςGUID", "ΠαραστατικούΚωδικόςGUID")
            tableMapping.ColumnMappings.Add("ΗμέρεςΕξόφλησης", "ΗμέρεςΕξόφλησης")
            tableMapping.ColumnMappings.Add("ΠαραστατικούΚωδικόςGUIDΑγορών", "ΠαραστατικούΚωδικόςGUIDΑγορών")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΤρόποιΠληρωμής] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΤρόποιΠληρωμής] ([id], [Περιγραφή], [ΕμφάνισηΚίνησηςΕίσπραξης], [ΠαραστατικούΚωδικόςGUID], [ΗμέρεςΕξόφλησης], [ΠαραστατικούΚωδικόςGUIDΑγορών]) VALUES (@id, @Περιγραφή, @ΕμφάνισηΚίνησηςΕίσπραξης, @ΠαραστατικούΚωδικόςGUID, @ΗμέρεςΕξόφλησης, @ΠαραστατικούΚωδικόςGUIDΑγορών)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕμφάνισηΚίνησηςΕίσπραξης", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕμφάνισηΚίνησηςΕίσπραξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικούΚωδικόςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικούΚωδικόςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμέρεςΕξόφλησης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμέρεςΕξόφλησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικούΚωδικόςGUIDΑγορών", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικούΚωδικόςGUIDΑγορών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΤρόποιΠληρωμής] SET [id] = @id, [Περιγραφή] = @Περιγραφή, [ΕμφάνισηΚίνησηςΕίσπραξης] = @ΕμφάνισηΚίνησηςΕίσπραξης, [ΠαραστατικούΚωδικόςGUID] = @ΠαραστατικούΚωδικόςGUID, [ΗμέρεςΕξόφλησης] = @ΗμέρεςΕξόφλησης, [ΠαραστατικούΚωδικόςGUIDΑγορών] = @ΠαραστατικούΚωδικόςGUIDΑγορών WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕμφάνισηΚίνησηςΕίσπραξης", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕμφάνισηΚίνησηςΕίσπραξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικούΚωδικόςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικούΚωδικόςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμέρεςΕξόφλησης", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμέρεςΕξόφλησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικούΚωδικόςGUIDΑγορών", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικούΚωδικόςGUIDΑγορών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Περιγραφή], [ΕμφάνισηΚίνησηςΕίσπραξης], [ΠαραστατικούΚωδικόςGUID], [ΗμέρεςΕξόφλησης], [ΠαραστατικούΚωδικόςGUIDΑγορών] FROM [ΤρόποιΠληρωμής] ORDER BY [Περιγραφή]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΤρόποιΠληρωμήςDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΤρόποιΠληρωμήςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΤρόποιΠληρωμήςDataTable = New evteno2DataSetΠαραστ.ΤρόποιΠληρωμήςDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΤρόποιΠληρωμήςDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
            Return Me.Adapter.Update(dataSet, "ΤρόποιΠληρωμής")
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
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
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

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΣυναλΚατΦΠΑDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΣυναλΚατΦΠΑDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΣυναλΚατΦΠΑDataTable = New evteno2DataSetΠαραστ.ΣυναλΚατΦΠΑDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΣυναλΚατΦΠΑDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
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
    Partial Public Class ΣυναλλΕίδηΤιμοκΕπικTableAdapter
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
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΣυναλλΕίδηΤιμοκΕπικ"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("dt", "dt")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΕναρξης", "ΗμερομηνίαΕναρξης")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΛήξης", "ΗμερομηνίαΛήξης")
            tableMapping.ColumnMappings.Add("ΣυναλGUID", "ΣυναλGUID")
            tableMapping.ColumnMappings.Add("ΠωλήσειςΑγορές", "ΠωλήσειςΑγορές")
            tableMapping.ColumnMappings.Add("Int1", "Int1")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΣυναλλΕίδηΤιμοκΕπικ] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΣυναλλΕίδηΤιμοκΕπικ] ([id], [dt], [Περιγραφή], [ΗμερομηνίαΕναρξης], [ΗμερομηνίαΛήξης], [ΣυναλGUID], [ΠωλήσειςΑγορές], [Int1]) VALUES (@id, @dt, @Περιγραφή, @ΗμερομηνίαΕναρξης, @ΗμερομηνίαΛήξης, @ΣυναλGUID, @ΠωλήσειςΑγορές, @Int1)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@dt", Global.System.Data.SqlDbType.VarBinary, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "dt", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕναρξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕναρξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλήσειςΑγορές", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλήσειςΑγορές", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Int1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Int1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΣυναλλΕίδηΤιμοκΕπικ] SET [id] = @id, [dt] = @dt, [Περιγραφή] = @Περιγραφή, [ΗμερομηνίαΕναρξης] = @ΗμερομηνίαΕναρξης, [ΗμερομηνίαΛήξης] = @ΗμερομηνίαΛήξης, [ΣυναλGUID] = @ΣυναλGUID, [ΠωλήσειςΑγορές] = @ΠωλήσειςΑγορές, [Int1] = @Int1 WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@dt", Global.System.Data.SqlDbType.VarBinary, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "dt", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕναρξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕναρξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΛήξης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΛήξης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλήσειςΑγορές", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλήσειςΑγορές", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Int1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Int1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [dt], [Περιγραφή], [ΗμερομηνίαΕναρξης], [ΗμερομηνίαΛήξης], [ΣυναλGUID], [ΠωλήσειςΑγορές], [Int1] FROM [ΣυναλλΕίδηΤιμοκΕπικ]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΣυναλλΕίδηΤιμοκΕπικDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΣυναλλΕίδηΤιμοκΕπικDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΣυναλλΕίδηΤιμοκΕπικDataTable = New evteno2DataSetΠαραστ.ΣυναλλΕίδηΤιμοκΕπικDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΣυναλλΕίδηΤιμοκΕπικDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
            Return Me.Adapter.Update(dataSet, "ΣυναλλΕίδηΤιμοκΕπικ")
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
    Partial Public Class ΠωλητέςTableAdapter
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
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Πωλητές"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Όνομα", "Όνομα")
            tableMapping.ColumnMappings.Add("Τηλέφωνα", "Τηλέφωνα")
            tableMapping.ColumnMappings.Add("Παρατηρήσεις", "Παρατηρήσεις")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Πωλητές] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Πωλητές] ([id], [Όνομα], [Τηλέφωνα], [Παρατηρήσεις]) VALUES (@id, @Όνομα, @Τηλέφωνα, @Παρατηρήσεις)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Όνομα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Όνομα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παρατηρήσεις", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παρατηρήσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Πωλητές] SET [id] = @id, [Όνομα] = @Όνομα, [Τηλέφωνα] = @Τηλέφωνα, [Παρατηρήσεις] = @Παρατηρήσεις WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Όνομα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Όνομα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παρατηρήσεις", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παρατηρήσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Όνομα], [Τηλέφωνα], [Παρατηρήσεις] FROM [Πωλητές]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΠωλητέςDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΠωλητέςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΠωλητέςDataTable = New evteno2DataSetΠαραστ.ΠωλητέςDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΠωλητέςDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
            Return Me.Adapter.Update(dataSet, "Πωλητές")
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
    Partial Public Class ΑυτοκίνηταTableAdapter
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
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Αυτοκίνητα"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ΑρΚυκλοφορίας", "ΑρΚυκλοφορίας")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Αυτοκίνητα] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Αυτοκίνητα] ([id], [ΑρΚυκλοφορίας]) VALUES (@id, @ΑρΚυκλοφορίας)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑρΚυκλοφορίας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑρΚυκλοφορίας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Αυτοκίνητα] SET [id] = @id, [ΑρΚυκλοφορίας] = @ΑρΚυκλοφορίας WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑρΚυκλοφορίας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑρΚυκλοφορίας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [ΑρΚυκλοφορίας] FROM [Αυτοκίνητα]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΑυτοκίνηταDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΑυτοκίνηταDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΑυτοκίνηταDataTable = New evteno2DataSetΠαραστ.ΑυτοκίνηταDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΑυτοκίνηταDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
            Return Me.Adapter.Update(dataSet, "Αυτοκίνητα")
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
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Συναλλασσόμενοι"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Πόλη", "Πόλη")
            tableMapping.ColumnMappings.Add("ΚατηγορίαΦΠΑGUID", "ΚατηγορίαΦΠΑGUID")
            tableMapping.ColumnMappings.Add("ΑΦΜ", "ΑΦΜ")
            tableMapping.ColumnMappings.Add("ΤΚ", "ΤΚ")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Ανενεργός", "Ανενεργός")
            tableMapping.ColumnMappings.Add("ΔΟΥGUID", "ΔΟΥGUID")
            tableMapping.ColumnMappings.Add("Επωνυμία", "Επωνυμία")
            tableMapping.ColumnMappings.Add("ΚατηγορίαGUID", "ΚατηγορίαGUID")
            tableMapping.ColumnMappings.Add("WebSite", "WebSite")
            tableMapping.ColumnMappings.Add("Τηλέφωνα", "Τηλέφωνα")
            tableMapping.ColumnMappings.Add("Τηλέφωνο", "Τηλέφωνο")
            tableMapping.ColumnMappings.Add("ΕναλΚωδικός", "ΕναλΚωδικός")
            tableMapping.ColumnMappings.Add("Fax", "Fax")
            tableMapping.ColumnMappings.Add("Διεύθυνση", "Διεύθυνση")
            tableMapping.ColumnMappings.Add("Σχόλια", "Σχόλια")
            tableMapping.ColumnMappings.Add("ΤρόποςΠληρωμήςGUID", "ΤρόποςΠληρωμήςGUID")
            tableMapping.ColumnMappings.Add("Επάγγελμα", "Επάγγελμα")
            tableMapping.ColumnMappings.Add("ΔΟΥ", "ΔΟΥ")
            tableMapping.ColumnMappings.Add("Υπόλοιπο", "Υπόλοιπο")
            tableMapping.ColumnMappings.Add("ΠωλητήςID", "ΠωλητήςID")
            tableMapping.ColumnMappings.Add("Ποσοστό", "Ποσοστό")
            tableMapping.ColumnMappings.Add("ΛογαριασμόςΓενΛογΩςΠελάτης", "ΛογαριασμόςΓενΛογΩςΠελάτης")
            tableMapping.ColumnMappings.Add("ΛογαριασμόςΓενΛογΩςΠρομηθευτής", "ΛογαριασμόςΓενΛογΩςΠρομηθευτής")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΜεταβολής", "ΗμερομηνίαΜεταβολής")
            tableMapping.ColumnMappings.Add("ΤιμοκατάλογοςΠωλGUID", "ΤιμοκατάλογοςΠωλGUID")
            tableMapping.ColumnMappings.Add("ΤιμοκατάλογοςΑγοGUID", "ΤιμοκατάλογοςΑγοGUID")
            tableMapping.ColumnMappings.Add("ΕξαιρείταιΚΕΠΥΟ", "ΕξαιρείταιΚΕΠΥΟ")
            tableMapping.ColumnMappings.Add("ΚινητόΤηλ", "ΚινητόΤηλ")
            tableMapping.ColumnMappings.Add("Ομάδα1", "Ομάδα1")
            tableMapping.ColumnMappings.Add("Νομός", "Νομός")
            tableMapping.ColumnMappings.Add("email", "email")
            tableMapping.ColumnMappings.Add("ΕιδικόςΤιμοκατάλογος", "ΕιδικόςΤιμοκατάλογος")
            tableMapping.ColumnMappings.Add("ΟριοΠίστωσης", "ΟριοΠίστωσης")
            tableMapping.ColumnMappings.Add("ΕλεγχοςΠλαφόν", "ΕλεγχοςΠλαφόν")
            tableMapping.ColumnMappings.Add("ΣτοιχείαΤραπεζών", "ΣτοιχείαΤραπεζών")
            tableMapping.ColumnMappings.Add("Αριθμός1", "Αριθμός1")
            tableMapping.ColumnMappings.Add("Αριθμός2", "Αριθμός2")
            tableMapping.ColumnMappings.Add("Αριθμός3", "Αριθμός3")
            tableMapping.ColumnMappings.Add("Αριθμός4", "Αριθμός4")
            tableMapping.ColumnMappings.Add("Αριθμός5", "Αριθμός5")
            tableMapping.ColumnMappings.Add("Κείμενο1", "Κείμενο1")
            tableMapping.ColumnMappings.Add("Κείμενο2", "Κείμενο2")
            tableMapping.ColumnMappings.Add("Κείμενο3", "Κείμενο3")
            tableMapping.ColumnMappings.Add("Κείμενο4", "Κείμενο4")
            tableMapping.ColumnMappings.Add("Κείμενο5", "Κείμενο5")
            tableMapping.ColumnMappings.Add("Πίνακας1", "Πίνακας1")
            tableMapping.ColumnMappings.Add("Πίνακας2", "Πίνακας2")
            tableMapping.ColumnMappings.Add("Πίνακας3", "Πίνακας3")
            tableMapping.ColumnMappings.Add("Πίνακας4", "Πίνακας4")
            tableMapping.ColumnMappings.Add("Πίνακας5", "Πίνακας5")
            tableMapping.ColumnMappings.Add("Ημερομηνία1", "Ημερομηνία1")
            tableMapping.ColumnMappings.Add("Ημερομηνία2", "Ημερομηνία2")
            tableMapping.ColumnMappings.Add("Ημερομηνία3", "Ημερομηνία3")
            tableMapping.ColumnMappings.Add("Ημερομηνία4", "Ημερομηνία4")
            tableMapping.ColumnMappings.Add("Ημερομηνία5", "Ημερομηνία5")
            tableMapping.ColumnMappings.Add("Αριθμός6", "Αριθμός6")
            tableMapping.ColumnMappings.Add("Αριθμός7", "Αριθμός7")
            tableMapping.ColumnMappings.Add("Αριθμός8", "Αριθμός8")
            tableMapping.ColumnMappings.Add("Αριθμός9", "Αριθμός9")
            tableMapping.ColumnMappings.Add("Αριθμός10", "Αριθμός10")
            tableMapping.ColumnMappings.Add("Κείμενο6", "Κείμενο6")
            tableMapping.ColumnMappings.Add("Κείμενο7", "Κείμενο7")
            tableMapping.ColumnMappings.Add("Κείμενο8", "Κείμενο8")
            tableMapping.ColumnMappings.Add("Κείμενο9", "Κείμενο9")
            tableMapping.ColumnMappings.Add("Κείμενο10", "Κείμενο10")
            tableMapping.ColumnMappings.Add("Πίνακας6", "Πίνακας6")
            tableMapping.ColumnMappings.Add("Πίνακας7", "Πίνακας7")
            tableMapping.ColumnMappings.Add("Πίνακας8", "Πίνακας8")
            tableMapping.ColumnMappings.Add("Πίνακας9", "Πίνακας9")
            tableMapping.ColumnMappings.Add("Πίνακας10", "Πίνακας10")
            tableMapping.ColumnMappings.Add("Ημερομηνία6", "Ημερομηνία6")
            tableMapping.ColumnMappings.Add("Ημερομηνία7", "Ημερομηνία7")
            tableMapping.ColumnMappings.Add("Ημερομηνία8", "Ημερομηνία8")
            tableMapping.ColumnMappings.Add("Ημερομηνία9", "Ημερομηνία9")
            tableMapping.ColumnMappings.Add("Ημερομηνία10", "Ημερομηνία10")
            tableMapping.ColumnMappings.Add("ΚεντρικόGUID", "ΚεντρικόGUID")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΑνοίγματος", "ΗμερομηνίαΑνοίγματος")
            tableMapping.ColumnMappings.Add("ΓΓΠΣΑριθμόςΦοροκάρτας", "ΓΓΠΣΑριθμόςΦοροκάρτας")
            tableMapping.ColumnMappings.Add("ΚλειδίΕπικοινωνίαςGUID", "ΚλειδίΕπικοινωνίαςGUID")
            tableMapping.ColumnMappings.Add("Χώρα", "Χώρα")
            tableMapping.ColumnMappings.Add("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις")
            tableMapping.ColumnMappings.Add("ΣυναλλΟμάδαGUID", "ΣυναλλΟμάδαGUID")
            tableMapping.ColumnMappings.Add("ΣυναλλΚατηγορίαGUID", "ΣυναλλΚατηγορίαGUID")
            tableMapping.ColumnMappings.Add("ΣυναλλΥποκατηγορίαGUID", "ΣυναλλΥποκατηγορίαGUID")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("Αριθμός11", "Αριθμός11")
            tableMapping.ColumnMappings.Add("Αριθμός12", "Αριθμός12")
            tableMapping.ColumnMappings.Add("Αριθμός13", "Αριθμός13")
            tableMapping.ColumnMappings.Add("Αριθμός14", "Αριθμός14")
            tableMapping.ColumnMappings.Add("Αριθμός15", "Αριθμός15")
            tableMapping.ColumnMappings.Add("Αριθμός16", "Αριθμός16")
            tableMapping.ColumnMappings.Add("Αριθμός17", "Αριθμός17")
            tableMapping.ColumnMappings.Add("Αριθμός18", "Αριθμός18")
            tableMapping.ColumnMappings.Add("Αριθμός19", "Αριθμός19")
            tableMapping.ColumnMappings.Add("ΕχειΚάρταΜέλους", "ΕχειΚάρταΜέλους")
            tableMapping.ColumnMappings.Add("ΚωδικόςSearchAny", "ΚωδικόςSearchAny")
            tableMapping.ColumnMappings.Add("ΕπωνυμίαSearchAny", "ΕπωνυμίαSearchAny")
            tableMapping.ColumnMappings.Add("ΜόνοΓιαΔιακίνησηΕιδών", "ΜόνοΓιαΔιακίνησηΕιδών")
            tableMapping.ColumnMappings.Add("ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", "ΜόνοΤαΕίδηΤουΤιμοκαταλόγου")
            tableMapping.ColumnMappings.Add("Υπεύθυνος", "Υπεύθυνος")
            tableMapping.ColumnMappings.Add("ΕίδηΦασόνΕπικGUID", "ΕίδηΦασόνΕπικGUID")
            tableMapping.ColumnMappings.Add("ΛογιστικήΟμάδαGUID", "ΛογιστικήΟμάδαGUID")
            tableMapping.ColumnMappings.Add("Ίδιώτης", "Ίδιώτης")
            tableMapping.ColumnMappings.Add("ΌριοΠόντων", "ΌριοΠόντων")
            tableMapping.ColumnMappings.Add("dt", "dt")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Συναλλασσόμενοι] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Συναλλασσόμενοι] ([id], [Πόλη], [ΚατηγορίαΦΠΑGUID], [ΑΦΜ], [ΤΚ], [Κωδικός], [Ανενεργός], [ΔΟΥGUID], [Επωνυμία], [ΚατηγορίαGUID], [WebSite], [Τηλέφωνα], [Τηλέφωνο], [ΕναλΚωδικός], [Fax], [Διεύθυνση], [Σχόλια], [ΤρόποςΠληρωμήςGUID], [Επάγγελμα], [ΔΟΥ], [Υπόλοιπο], [ΠωλητήςID], [Ποσοστό], [ΛογαριασμόςΓενΛογΩςΠελάτης], [ΛογαριασμόςΓενΛογΩςΠρομηθευτής], [ΗμερομηνίαΜεταβολής], [ΤιμοκατάλογοςΠωλGUID], [ΤιμοκατάλογοςΑγοGUID], [ΕξαιρείταιΚΕΠΥΟ], [ΚινητόΤηλ], [Ομάδα1], [Νομός], [email], [ΕιδικόςΤιμοκατάλογος], [ΟριοΠίστωσης], [ΕλεγχοςΠλαφόν], [ΣτοιχείαΤραπεζών], [Αριθμός1], [Αριθμός2], [Αριθμός3], [Αριθμός4], [Αριθμός5], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Κείμενο5], [Πίνακας1], [Πίνακας2], [Πίνακας3], [Πίνακας4], [Πίνακας5], [Ημερομηνία1], [Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], [Ημερομηνία5], [Αριθμός6], [Αριθμός7], [Αριθμός8], [Αριθμός9], [Αριθμός10], [Κείμενο6], [Κείμενο7], [Κείμενο8], [Κείμενο9], [Κείμενο10], [Πίνακας6], [Πίνακας7], [Πίνακας8], [Πίνακας9], [Πίνακας10], [Ημερομηνία6], [Ημερομηνία7], [Ημερομηνία8], [Ημερομηνία9], [Ημερομηνία10], [ΚεντρικόGUID], [ΗμερομηνίαΑνοίγματος], [ΓΓΠΣΑριθμόςΦοροκάρτας], [ΚλειδίΕπικοινωνίαςGUID], [Χώρα], [ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις], [ΣυναλλΟμάδαGUID], [ΣυναλλΚατηγορίαGUID], [ΣυναλλΥποκατηγορίαGUID], [LastUpdate], [Αριθμός11], [Αριθμός12], [Αριθμός13], [Αριθμός14], [Αριθμός15], [Αριθμός16], [Αριθμός17], [Αριθμός18], [Αριθμός19], [ΕχειΚάρταΜέλους], [ΚωδικόςSearchAny], [ΕπωνυμίαSearchAny], [ΜόνοΓιαΔιακίνησηΕιδών], [ΜόνοΤαΕίδηΤουΤιμοκαταλόγου], [Υπεύθυνος], [ΕίδηΦασόνΕπικGUID], [ΛογιστικήΟμάδαGUID], [Ίδιώτης], [ΌριοΠόντων], [dt]) VALUES (@id, @Πόλη, @ΚατηγορίαΦΠΑGUID, @ΑΦΜ, @ΤΚ, @Κωδικός, @Ανενεργός, @ΔΟΥGUID, @Επωνυμία, @ΚατηγορίαGUID, @WebSite, @Τηλέφωνα, @Τηλέφωνο, @ΕναλΚωδικός, @Fax, @Διεύθυνση, @Σχόλια, @ΤρόποςΠληρωμήςGUID, @Επάγγελμα, @ΔΟΥ, @Υπόλοιπο, @ΠωλητήςID, @Ποσοστό, @ΛογαριασμόςΓενΛογΩςΠελάτης, @ΛογαριασμόςΓενΛογΩςΠρομηθευτής, @ΗμερομηνίαΜεταβολής, @ΤιμοκατάλογοςΠωλGUID, @ΤιμοκατάλογοςΑγοGUID, @ΕξαιρείταιΚΕΠΥΟ, @ΚινητόΤηλ, @Ομάδα1, @Νομός, @email, @ΕιδικόςΤιμοκατάλογος, @ΟριοΠίστωσης, @ΕλεγχοςΠλαφόν, @ΣτοιχείαΤραπεζών, @Αριθμός1, @Αριθμός2, @Αριθμός3, @Αριθμός4, @Αριθμός5, @Κείμενο1, @Κείμενο2, @Κείμενο3, @Κείμενο4, @Κείμενο5, @Πίνακας1, @Πίνακας2, @Πίνακας3, @Πίνακας4, @Πίνακας5, @Ημερομηνία1, @Ημερομηνία2, @Ημερομηνία3, @Ημερομηνία4, @Ημερομηνία5, @Αριθμός6, @Αριθμός7, @Αριθμός8, @Αριθμός9, @Αριθμός10, @Κείμενο6, @Κείμενο7, @Κείμενο8, @Κείμενο9, @Κείμενο10, @Πίνακας6, @Πίνακας7, @Πίνακας8, @Πίνακας9, @Πίνακας10, @Ημερομηνία6, @Ημερομηνία7, @Ημερομηνία8, @Ημερομηνία9, @Ημερομηνία10, @ΚεντρικόGUID, @ΗμερομηνίαΑνοίγματος, @ΓΓΠΣΑριθμόςΦοροκάρτας, @ΚλειδίΕπικοινωνίαςGUID, @Χώρα, @ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, @ΣυναλλΟμάδαGUID, @ΣυναλλΚατηγορίαGUID, @ΣυναλλΥποκατηγορίαGUID, @LastUpdate, @Αριθμός11, @Αριθμός12, @Αριθμός13, @Αριθμός14, @Αριθμός15, @Αριθμός16, @Αριθμός17, @Αριθμός18, @Αριθμός19, @ΕχειΚάρταΜέλους, @ΚωδικόςSearchAny, @ΕπωνυμίαSearchAny, @ΜόνοΓιαΔιακίνησηΕιδών, @ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, @Υπεύθυνος, @ΕίδηΦασόνΕπικGUID, @ΛογιστικήΟμάδαGUID, @Ίδιώτης, @ΌριοΠόντων, @dt)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πόλη", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πόλη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦΠΑGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΦΜ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΦΜ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤΚ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤΚ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργός", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔΟΥGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔΟΥGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Επωνυμία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Επωνυμία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WebSite", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WebSite", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλΚωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλΚωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fax", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fax", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Διεύθυνση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Διεύθυνση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχόλια", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχόλια", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Επάγγελμα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Επάγγελμα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔΟΥ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔΟΥ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπόλοιπο", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Υπόλοιπο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσοστό", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ποσοστό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΓενΛογΩςΠελάτης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΓενΛογΩςΠελάτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΓενΛογΩςΠρομηθευτής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΓενΛογΩςΠρομηθευτής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΜεταβολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΜεταβολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςΠωλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςΠωλGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςΑγοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςΑγοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕξαιρείταιΚΕΠΥΟ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕξαιρείταιΚΕΠΥΟ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚινητόΤηλ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚινητόΤηλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ομάδα1", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ομάδα1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Νομός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Νομός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@email", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "email", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόςΤιμοκατάλογος", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόςΤιμοκατάλογος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟριοΠίστωσης", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟριοΠίστωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕλεγχοςΠλαφόν", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕλεγχοςΠλαφόν", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣτοιχείαΤραπεζών", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣτοιχείαΤραπεζών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός1", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός3", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός4", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός5", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία3", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία4", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία5", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός6", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός7", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός8", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός9", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός10", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία6", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία7", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία8", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία9", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία10", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚεντρικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚεντρικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΑνοίγματος", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΑνοίγματος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚλειδίΕπικοινωνίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚλειδίΕπικοινωνίαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Χώρα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Χώρα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΥποκατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΥποκατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός11", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός12", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός13", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός14", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός15", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός16", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός16", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός17", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός17", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός18", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός18", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός19", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός19", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕχειΚάρταΜέλους", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕχειΚάρταΜέλους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπωνυμίαSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπωνυμίαSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜόνοΓιαΔιακίνησηΕιδών", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜόνοΓιαΔιακίνησηΕιδών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπεύθυνος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Υπεύθυνος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδηΦασόνΕπικGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδηΦασόνΕπικGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ίδιώτης", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ίδιώτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΌριοΠόντων", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΌριοΠόντων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@dt", Global.System.Data.SqlDbType.VarBinary, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "dt", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Συναλλασσόμενοι] SET [id] = @id, [Πόλη] = @Πόλη, [ΚατηγορίαΦΠΑGUID] = @ΚατηγορίαΦΠΑGUID, [ΑΦΜ] = @ΑΦΜ, [ΤΚ] = @ΤΚ, [Κωδικός] = @Κωδικός, [Ανενεργός] = @Ανενεργός, [ΔΟΥGUID] = @ΔΟΥGUID, [Επωνυμία] = @Επωνυμία, [ΚατηγορίαGUID] = @ΚατηγορίαGUID, [WebSite] = @WebSite, [Τηλέφωνα] = @Τηλέφωνα, [Τηλέφωνο] = @Τηλέφωνο, [ΕναλΚωδικός] = @ΕναλΚωδικός, [Fax] = @Fax, [Διεύθυνση] = @Διεύθυνση, [Σχόλια] = @Σχόλια, [ΤρόποςΠληρωμήςGUID] = @ΤρόποςΠληρωμήςGUID, [Επάγγελμα] = @Επάγγελμα, [ΔΟΥ] = @ΔΟΥ, [Υπόλοιπο] = @Υπόλοιπο, [ΠωλητήςID] = @ΠωλητήςID, [Ποσοστό] = @Ποσοστό, [ΛογαριασμόςΓενΛογΩςΠελάτης] = @ΛογαριασμόςΓενΛογΩςΠελάτης, [ΛογαριασμόςΓενΛογΩςΠρομηθευτής] = @ΛογαριασμόςΓενΛογΩςΠρομηθευτής, [ΗμερομηνίαΜεταβολής] = @ΗμερομηνίαΜεταβολής, [ΤιμοκατάλογοςΠωλGUID] = @ΤιμοκατάλογοςΠωλGUID, [ΤιμοκατάλογοςΑγοGUID] = @ΤιμοκατάλογοςΑγοGUID, [ΕξαιρείταιΚΕΠΥΟ] = @ΕξαιρείταιΚΕΠΥΟ, [ΚινητόΤηλ] = @ΚινητόΤηλ, [Ομάδα1] = @Ομάδα1, [Νομός] = @Νομός, [email] = @email, [ΕιδικόςΤιμοκατάλογος] = @ΕιδικόςΤιμοκατάλογος, [ΟριοΠίστωσης] = @ΟριοΠίστωσης, [ΕλεγχοςΠλαφόν] = @ΕλεγχοςΠλαφόν, [ΣτοιχείαΤραπεζών] = @ΣτοιχείαΤραπεζών, [Αριθμός1] = @Αριθμός1, [Αριθμός2] = @Αριθμός2, [Αριθμός3] = @Αριθμός3, [Αριθμός4] = @Αριθμός4, [Αριθμός5] = @Αριθμός5, [Κείμενο1] = @Κείμενο1, [Κείμενο2] = @Κείμενο2, [Κείμενο3] = @Κείμενο3, [Κείμενο4] = @Κείμενο4, [Κείμενο5] = @Κείμενο5, [Πίνακας1] = @Πίνακας1, [Πίνακας2] = @Πίνακας2, [Πίνακας3] = @Πίνακας3, [Πίνακας4] = @Πίνακας4, [Πίνακας5] = @Πίνακας5, [Ημερομηνία1] = @Ημερομηνία1, [Ημερομηνία2] = @Ημερομηνία2, [Ημερομηνία3] = @Ημερομηνία3, [Ημερομηνία4] = @Ημερομηνία4, [Ημερομηνία5] = @Ημερομηνία5, [Αριθμός6] = @Αριθμός6, [Αριθμός7] = @Αριθμός7, [Αριθμός8] = @Αριθμός8, [Αριθμός9] = @Αριθμός9, [Αριθμός10] = @Αριθμός10, [Κείμενο6] = @Κείμενο6, [Κείμενο7] = @Κείμενο7, [Κείμενο8] = @Κείμενο8, [Κείμενο9] = @Κείμενο9, [Κείμενο10] = @Κείμενο10, [Πίνακας6] = @Πίνακας6, [Πίνακας7] = @Πίνακας7, [Πίνακας8] = @Πίνακας8, [Πίνακας9] = @Πίνακας9, [Πίνακας10] = @Πίνακας10, [Ημερομηνία6] = @Ημερομηνία6, [Ημερομηνία7] = @Ημερομηνία7, [Ημερομηνία8] = @Ημερομηνία8, [Ημερομηνία9] = @Ημερομηνία9, [Ημερομηνία10] = @Ημερομηνία10, [ΚεντρικόGUID] = @ΚεντρικόGUID, [ΗμερομηνίαΑνοίγματος] = @ΗμερομηνίαΑνοίγματος, [ΓΓΠΣΑριθμόςΦοροκάρτας] = @ΓΓΠΣΑριθμόςΦοροκάρτας, [ΚλειδίΕπικοινωνίαςGUID] = @ΚλειδίΕπικοινωνίαςGUID, [Χώρα] = @Χώρα, [ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις] = @ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, [ΣυναλλΟμάδαGUID] = @ΣυναλλΟμάδαGUID, [ΣυναλλΚατηγορίαGUID] = @ΣυναλλΚατηγορίαGUID, [ΣυναλλΥποκατηγορίαGUID] = @ΣυναλλΥποκατηγορίαGUID, [LastUpdate] = @LastUpdate, [Αριθμός11] = @Αριθμός11, [Αριθμός12] = @Αριθμός12, [Αριθμός13] = @Αριθμός13, [Αριθμός14] = @Αριθμός14, [Αριθμός15] = @Αριθμός15, [Αριθμός16] = @Αριθμός16, [Αριθμός17] = @Αριθμός17, [Αριθμός18] = @Αριθμός18, [Αριθμός19] = @Αριθμός19, [ΕχειΚάρταΜέλους] = @ΕχειΚάρταΜέλους, [ΚωδικόςSearchAny] = @ΚωδικόςSearchAny, [ΕπωνυμίαSearchAny] = @ΕπωνυμίαSearchAny, [ΜόνοΓιαΔιακίνησηΕιδών] = @ΜόνοΓιαΔιακίνησηΕιδών, [ΜόνοΤαΕίδηΤουΤιμοκαταλόγου] = @ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, [Υπεύθυνος] = @Υπεύθυνος, [ΕίδηΦασόνΕπικGUID] = @ΕίδηΦασόνΕπικGUID, [ΛογιστικήΟμάδαGUID] = @ΛογιστικήΟμάδαGUID, [Ίδιώτης] = @Ίδιώτης, [ΌριοΠόντων] = @ΌριοΠόντων, [dt] = @dt WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πόλη", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πόλη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦΠΑGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΦΜ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΦΜ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤΚ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤΚ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργός", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔΟΥGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔΟΥGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Επωνυμία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Επωνυμία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WebSite", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WebSite", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλΚωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλΚωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fax", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fax", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Διεύθυνση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Διεύθυνση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχόλια", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχόλια", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Επάγγελμα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Επάγγελμα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔΟΥ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔΟΥ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπόλοιπο", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Υπόλοιπο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσοστό", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ποσοστό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΓενΛογΩςΠελάτης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΓενΛογΩςΠελάτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΓενΛογΩςΠρομηθευτής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΓενΛογΩςΠρομηθευτής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΜεταβολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΜεταβολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςΠωλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςΠωλGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςΑγοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςΑγοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕξαιρείταιΚΕΠΥΟ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕξαιρείταιΚΕΠΥΟ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚινητόΤηλ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚινητόΤηλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ομάδα1", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ομάδα1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Νομός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Νομός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@email", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "email", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόςΤιμοκατάλογος", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόςΤιμοκατάλογος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟριοΠίστωσης", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟριοΠίστωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕλεγχοςΠλαφόν", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕλεγχοςΠλαφόν", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣτοιχείαΤραπεζών", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣτοιχείαΤραπεζών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός1", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός3", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός4", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός5", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία3", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία4", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία5", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός6", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός7", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός8", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός9", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός10", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία6", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία7", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία8", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία9", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία10", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚεντρικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚεντρικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΑνοίγματος", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΑνοίγματος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚλειδίΕπικοινωνίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚλειδίΕπικοινωνίαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Χώρα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Χώρα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΥποκατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΥποκατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός11", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός12", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός13", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός14", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός15", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός16", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός16", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός17", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός17", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός18", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός18", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός19", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός19", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕχειΚάρταΜέλους", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕχειΚάρταΜέλους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπωνυμίαSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπωνυμίαSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜόνοΓιαΔιακίνησηΕιδών", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜόνοΓιαΔιακίνησηΕιδών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπεύθυνος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Υπεύθυνος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδηΦασόνΕπικGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδηΦασόνΕπικGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ίδιώτης", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ίδιώτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΌριοΠόντων", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΌριοΠόντων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@dt", Global.System.Data.SqlDbType.VarBinary, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "dt", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Πόλη], [ΚατηγορίαΦΠΑGUID], [ΑΦΜ], [ΤΚ], [Κωδικός], [Ανενεργός], [ΔΟΥGUID], [Επωνυμία], [ΚατηγορίαGUID], [WebSite], [Τηλέφωνα], [Τηλέφωνο], [ΕναλΚωδικός], [Fax], [Διεύθυνση], [Σχόλια], [ΤρόποςΠληρωμήςGUID], [Επάγγελμα], [ΔΟΥ], [Υπόλοιπο], [ΠωλητήςID], [Ποσοστό], [ΛογαριασμόςΓενΛογΩςΠελάτης], [ΛογαριασμόςΓενΛογΩςΠρομηθευτής], [ΗμερομηνίαΜεταβολής], [ΤιμοκατάλογοςΠωλGUID], [ΤιμοκατάλογοςΑγοGUID], [ΕξαιρείταιΚΕΠΥΟ], [ΚινητόΤηλ], [Ομάδα1], [Νομός], [email], [ΕιδικόςΤιμοκατάλογος], [ΟριοΠίστωσης], [ΕλεγχοςΠλαφόν], [ΣτοιχείαΤραπεζών], [Αριθμός1], [Αριθμός2], [Αριθμός3], [Αριθμός4], [Αριθμός5], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Κείμενο5], [Πίνακας1], [Πίνακας2], [Πίνακας3], [Πίνακας4], [Πίνακας5], [Ημερομηνία1], [Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], [Ημερομηνία5], [Αριθμός6], [Αριθμός7], [Αριθμός8], [Αριθμός9], [Αριθμός10], [Κείμενο6], [Κείμενο7], [Κείμενο8], [Κείμενο9], [Κείμενο10], [Πίνακας6], [Πίνακας7], [Πίνακας8], [Πίνακας9], [Πίνακας10], [Ημερομηνία6], [Ημερομηνία7], [Ημερομηνία8], [Ημερομηνία9], [Ημερομηνία10], [ΚεντρικόGUID], [ΗμερομηνίαΑνοίγματος], [ΓΓΠΣΑριθμόςΦοροκάρτας], [ΚλειδίΕπικοινωνίαςGUID], [Χώρα], [ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις], [ΣυναλλΟμάδαGUID], [ΣυναλλΚατηγορίαGUID], [ΣυναλλΥποκατηγορίαGUID], [LastUpdate], [Αριθμός11], [Αριθμός12], [Αριθμός13], [Αριθμός14], [Αριθμός15], [Αριθμός16], [Αριθμός17], [Αριθμός18], [Αριθμός19], [ΕχειΚάρταΜέλους], [ΚωδικόςSearchAny], [ΕπωνυμίαSearchAny], [ΜόνοΓιαΔιακίνησηΕιδών], [ΜόνοΤαΕίδηΤουΤιμοκαταλόγου], [Υπεύθυνος], [ΕίδηΦασόνΕπικGUID], [ΛογιστικήΟμάδαGUID], [Ίδιώτης], [ΌριοΠόντων], [dt] FROM [Συναλλασσόμενοι] ORDER BY [Επωνυμία]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΣυναλλασσόμενοιDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΣυναλλασσόμενοιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΣυναλλασσόμενοιDataTable = New evteno2DataSetΠαραστ.ΣυναλλασσόμενοιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΣυναλλασσόμενοιDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
            Return Me.Adapter.Update(dataSet, "Συναλλασσόμενοι")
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

        Private _ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter As ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter

        Private _ΤρόποιΠληρωμήςTableAdapter As ΤρόποιΠληρωμήςTableAdapter

        Private _ΣυναλλασσόμενοιTableAdapter As ΣυναλλασσόμενοιTableAdapter

        Private _ΕίδηΑποθήκεςTableAdapter As ΕίδηΑποθήκεςTableAdapter

        Private _ΠαραστατικάTableAdapter As ΠαραστατικάTableAdapter

        Private _ΚινήσειςΕιδώνTableAdapter As ΚινήσειςΕιδώνTableAdapter

        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property

        Public Property ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter() As ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter
            Get
                Return Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter
            End Get
            Set
                Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter = value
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

        Public Property ΣυναλλασσόμενοιTableAdapter() As ΣυναλλασσόμενοιTableAdapter
            Get
                Return Me._ΣυναλλασσόμενοιTableAdapter
            End Get
            Set
                Me._ΣυναλλασσόμενοιTableAdapter = value
            End Set
        End Property

        Public Property ΕίδηΑποθήκεςTableAdapter() As ΕίδηΑποθήκεςTableAdapter
            Get
                Return Me._ΕίδηΑποθήκεςTableAdapter
            End Get
            Set
                Me._ΕίδηΑποθήκεςTableAdapter = value
            End Set
        End Property

        Public Property ΠαραστατικάTableAdapter() As ΠαραστατικάTableAdapter
            Get
                Return Me._ΠαραστατικάTableAdapter
            End Get
            Set
                Me._ΠαραστατικάTableAdapter = value
            End Set
        End Property

        Public Property ΚινήσειςΕιδώνTableAdapter() As ΚινήσειςΕιδώνTableAdapter
            Get
                Return Me._ΚινήσειςΕιδώνTableAdapter
            End Get
            Set
                Me._ΚινήσειςΕιδώνTableAdapter = value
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
                If ((Not (Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter.Connection
                End If
                If ((Not (Me._ΤρόποιΠληρωμήςTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΤρόποιΠληρωμήςTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΤρόποιΠληρωμήςTableAdapter.Connection
                End If
                If ((Not (Me._ΣυναλλασσόμενοιTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΣυναλλασσόμενοιTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΣυναλλασσόμενοιTableAdapter.Connection
                End If
                If ((Not (Me._ΕίδηΑποθήκεςTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΕίδηΑποθήκεςTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΕίδηΑποθήκεςTableAdapter.Connection
                End If
                If ((Not (Me._ΠαραστατικάTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΠαραστατικάTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΠαραστατικάTableAdapter.Connection
                End If
                If ((Not (Me._ΚινήσειςΕιδώνTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΚινήσειςΕιδώνTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΚινήσειςΕιδώνTableAdapter.Connection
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
        Public Overridable Function UpdateAll(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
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
                If (Not (Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter.Connection
                    Dim adapter As ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter = Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter.Connection = workConnection
                    Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΠαραστατικάΠαράμετροιΕπιρεάζουν, Global.System.Data.DataTable), Me._ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter.Adapter))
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
                If (Not (Me._ΣυναλλασσόμενοιTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΣυναλλασσόμενοιTableAdapter.Connection
                    Dim adapter As ΣυναλλασσόμενοιTableAdapter = Me._ΣυναλλασσόμενοιTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΣυναλλασσόμενοιTableAdapter.Connection = workConnection
                    Me._ΣυναλλασσόμενοιTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.Συναλλασσόμενοι, Global.System.Data.DataTable), Me._ΣυναλλασσόμενοιTableAdapter.Adapter))
                End If
                If (Not (Me._ΕίδηΑποθήκεςTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΕίδηΑποθήκεςTableAdapter.Connection
                    Dim adapter As ΕίδηΑποθήκεςTableAdapter = Me._ΕίδηΑποθήκεςTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΕίδηΑποθήκεςTableAdapter.Connection = workConnection
                    Me._ΕίδηΑποθήκεςTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΕίδηΑποθήκες, Global.System.Data.DataTable), Me._ΕίδηΑποθήκεςTableAdapter.Adapter))
                End If
                If (Not (Me._ΠαραστατικάTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΠαραστατικάTableAdapter.Connection
                    Dim adapter As ΠαραστατικάTableAdapter = Me._ΠαραστατικάTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΠαραστατικάTableAdapter.Connection = workConnection
                    Me._ΠαραστατικάTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.Παραστατικά, Global.System.Data.DataTable), Me._ΠαραστατικάTableAdapter.Adapter))
                End If
                If (Not (Me._ΚινήσειςΕιδώνTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΚινήσειςΕιδώνTableAdapter.Connection
                    Dim adapter As ΚινήσειςΕιδώνTableAdapter = Me._ΚινήσειςΕιδώνTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΚινήσειςΕιδώνTableAdapter.Connection = workConnection
                    Me._ΚινήσειςΕιδώνTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΚινήσειςΕιδών, Global.System.Data.DataTable), Me._ΚινήσειςΕιδώνTableAdapter.Adapter))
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
