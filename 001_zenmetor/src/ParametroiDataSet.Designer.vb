<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ΠαραμετροιDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ΠαραμετροιDataSet
    Inherits Global.System.Data.DataSet

    Private tableΑΑΔΕ_ΓενικέςΠαράμετροι As ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑΑΔΕ_ΓενικέςΠαράμετροι() As ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable
        Get
            Return Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι
        End Get
    End Property

    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property

    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ΠαραμετροιDataSet = CType(MyBase.Clone,ΠαραμετροιDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι = CType(MyBase.Tables("ΑΑΔΕ_ΓενικέςΠαράμετροι"),ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι) Is Nothing) Then
                Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.InitVars
            End If
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "ΠαραμετροιDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ΠαραμετροιDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι = New ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι)
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEvent)
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΑΑΔΕ_ΓενικέςΠαράμετροιRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnLastUpdate As Global.System.Data.DataColumn

        Private columnΧρήστης As Global.System.Data.DataColumn

        Private columnΚωδικός As Global.System.Data.DataColumn

        Private columnΧρήστηςTest As Global.System.Data.DataColumn

        Private columnΚωδικόςTest As Global.System.Data.DataColumn

        Private columnPOSTTest As Global.System.Data.DataColumn

        Private columnGETTest As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΑΑΔΕ_ΓενικέςΠαράμετροι"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property ΧρήστηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήστης
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικός
            End Get
        End Property

        Public ReadOnly Property ΧρήστηςTestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήστηςTest
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςTestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςTest
            End Get
        End Property

        Public ReadOnly Property POSTTestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSTTest
            End Get
        End Property

        Public ReadOnly Property GETTestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGETTest
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΑΑΔΕ_ΓενικέςΠαράμετροιRow
            Get
                Return CType(Me.Rows(index),ΑΑΔΕ_ΓενικέςΠαράμετροιRow)
            End Get
        End Property

        Public Event ΑΑΔΕ_ΓενικέςΠαράμετροιRowChanging As ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEventHandler

        Public Event ΑΑΔΕ_ΓενικέςΠαράμετροιRowChanged As ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEventHandler

        Public Event ΑΑΔΕ_ΓενικέςΠαράμετροιRowDeleting As ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEventHandler

        Public Event ΑΑΔΕ_ΓενικέςΠαράμετροιRowDeleted As ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEventHandler

        Public Overloads Sub AddΑΑΔΕ_ΓενικέςΠαράμετροιRow(ByVal row As ΑΑΔΕ_ΓενικέςΠαράμετροιRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΑΑΔΕ_ΓενικέςΠαράμετροιRow(ByVal id As Global.System.Guid, ByVal LastUpdate As Date, ByVal Χρήστης As String, ByVal Κωδικός As String, ByVal ΧρήστηςTest As String, ByVal ΚωδικόςTest As String, ByVal POSTTest As Boolean, ByVal GETTest As Boolean) As ΑΑΔΕ_ΓενικέςΠαράμετροιRow
            Dim rowΑΑΔΕ_ΓενικέςΠαράμετροιRow As ΑΑΔΕ_ΓενικέςΠαράμετροιRow = CType(Me.NewRow,ΑΑΔΕ_ΓενικέςΠαράμετροιRow)
            Dim columnValuesArray() As Object = New Object() {id, LastUpdate, Χρήστης, Κωδικός, ΧρήστηςTest, ΚωδικόςTest, POSTTest, GETTest}
            rowΑΑΔΕ_ΓενικέςΠαράμετροιRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΑΑΔΕ_ΓενικέςΠαράμετροιRow)
            Return rowΑΑΔΕ_ΓενικέςΠαράμετροιRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΑΑΔΕ_ΓενικέςΠαράμετροιRow
            Return CType(Me.Rows.Find(New Object() {id}),ΑΑΔΕ_ΓενικέςΠαράμετροιRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable = CType(MyBase.Clone,ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΧρήστης = MyBase.Columns("Χρήστης")
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΧρήστηςTest = MyBase.Columns("ΧρήστηςTest")
            Me.columnΚωδικόςTest = MyBase.Columns("ΚωδικόςTest")
            Me.columnPOSTTest = MyBase.Columns("POSTTest")
            Me.columnGETTest = MyBase.Columns("GETTest")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΧρήστης = New Global.System.Data.DataColumn("Χρήστης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήστης)
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΧρήστηςTest = New Global.System.Data.DataColumn("ΧρήστηςTest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήστηςTest)
            Me.columnΚωδικόςTest = New Global.System.Data.DataColumn("ΚωδικόςTest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςTest)
            Me.columnPOSTTest = New Global.System.Data.DataColumn("POSTTest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSTTest)
            Me.columnGETTest = New Global.System.Data.DataColumn("GETTest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGETTest)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΑΑΔΕ_ΓενικέςΠαράμετροιRow() As ΑΑΔΕ_ΓενικέςΠαράμετροιRow
            Return CType(Me.NewRow,ΑΑΔΕ_ΓενικέςΠαράμετροιRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΑΑΔΕ_ΓενικέςΠαράμετροιRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΑΑΔΕ_ΓενικέςΠαράμετροιRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΑΑΔΕ_ΓενικέςΠαράμετροιRowChanged(Me, New ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEvent(CType(e.Row,ΑΑΔΕ_ΓενικέςΠαράμετροιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΑΑΔΕ_ΓενικέςΠαράμετροιRowChanging(Me, New ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEvent(CType(e.Row,ΑΑΔΕ_ΓενικέςΠαράμετροιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΑΑΔΕ_ΓενικέςΠαράμετροιRowDeleted(Me, New ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEvent(CType(e.Row,ΑΑΔΕ_ΓενικέςΠαράμετροιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΑΑΔΕ_ΓενικέςΠαράμετροιRowDeleting(Me, New ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEvent(CType(e.Row,ΑΑΔΕ_ΓενικέςΠαράμετροιRow), e.Action))
        End Sub

        Public Sub RemoveΑΑΔΕ_ΓενικέςΠαράμετροιRow(ByVal row As ΑΑΔΕ_ΓενικέςΠαράμετροιRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕ_ΓενικέςΠαράμετροιRow
        Inherits Global.System.Data.DataRow

        Private tableΑΑΔΕ_ΓενικέςΠαράμετροι As ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι = CType(Me.Table,ΑΑΔΕ_ΓενικέςΠαράμετροιDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.idColumn) = value
            End Set
        End Property

        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.LastUpdateColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'ΑΑΔΕ_ΓενικέςΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.LastUpdateColumn) = value
            End Set
        End Property

        Public Property Χρήστης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΧρήστηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Χρήστης' in table 'ΑΑΔΕ_ΓενικέςΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΧρήστηςColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕ_ΓενικέςΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property ΧρήστηςTest() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΧρήστηςTestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήστηςTest' in table 'ΑΑΔΕ_ΓενικέςΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΧρήστηςTestColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςTest() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΚωδικόςTestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςTest' in table 'ΑΑΔΕ_ΓενικέςΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΚωδικόςTestColumn) = value
            End Set
        End Property

        Public Property POSTTest() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.POSTTestColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POSTTest' in table 'ΑΑΔΕ_ΓενικέςΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.POSTTestColumn) = value
            End Set
        End Property

        Public Property GETTest() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.GETTestColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GETTest' in table 'ΑΑΔΕ_ΓενικέςΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.GETTestColumn) = value
            End Set
        End Property

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήστηςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΧρήστηςColumn)
        End Function

        Public Sub SetΧρήστηςNull()
            Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΧρήστηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήστηςTestNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΧρήστηςTestColumn)
        End Function

        Public Sub SetΧρήστηςTestNull()
            Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΧρήστηςTestColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςTestNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΚωδικόςTestColumn)
        End Function

        Public Sub SetΚωδικόςTestNull()
            Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.ΚωδικόςTestColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPOSTTestNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.POSTTestColumn)
        End Function

        Public Sub SetPOSTTestNull()
            Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.POSTTestColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGETTestNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.GETTestColumn)
        End Function

        Public Sub SetGETTestNull()
            Me(Me.tableΑΑΔΕ_ΓενικέςΠαράμετροι.GETTestColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕ_ΓενικέςΠαράμετροιRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕ_ΓενικέςΠαράμετροιRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕ_ΓενικέςΠαράμετροιRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕ_ΓενικέςΠαράμετροιRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
