<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ΣΔΑDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ΣΔΑDataSet
    Inherits Global.System.Data.DataSet

    Private tableFT_ΣΔΑ_Επικεφαλίδα As FT_ΣΔΑ_ΕπικεφαλίδαDataTable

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
    Public ReadOnly Property FT_ΣΔΑ_Επικεφαλίδα() As FT_ΣΔΑ_ΕπικεφαλίδαDataTable
        Get
            Return Me.tableFT_ΣΔΑ_Επικεφαλίδα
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
        Dim cln As ΣΔΑDataSet = CType(MyBase.Clone,ΣΔΑDataSet)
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
        Me.tableFT_ΣΔΑ_Επικεφαλίδα = CType(MyBase.Tables("FT_ΣΔΑ_Επικεφαλίδα"),FT_ΣΔΑ_ΕπικεφαλίδαDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFT_ΣΔΑ_Επικεφαλίδα) Is Nothing) Then
                Me.tableFT_ΣΔΑ_Επικεφαλίδα.InitVars
            End If
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "ΣΔΑDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ΣΔΑDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFT_ΣΔΑ_Επικεφαλίδα = New FT_ΣΔΑ_ΕπικεφαλίδαDataTable()
        MyBase.Tables.Add(Me.tableFT_ΣΔΑ_Επικεφαλίδα)
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEventHandler(ByVal sender As Object, ByVal e As FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEvent)
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class FT_ΣΔΑ_ΕπικεφαλίδαDataTable
        Inherits Global.System.Data.TypedTableBase(Of FT_ΣΔΑ_ΕπικεφαλίδαRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΦορητόΤερματικόGUID As Global.System.Data.DataColumn

        Private columnΑιτιολογίαΣΔΑ As Global.System.Data.DataColumn

        Private columnΠαραστατικάΑριθμοίΑπόΕως As Global.System.Data.DataColumn

        Private columnΗμερομηνία As Global.System.Data.DataColumn

        Private columnΑριθμόςΚυκλοφορίας As Global.System.Data.DataColumn

        Private columnΩραΑποστολής As Global.System.Data.DataColumn

        Private columnΩραΕπιστροφής As Global.System.Data.DataColumn

        Private columnΑριθμός As Global.System.Data.DataColumn

        Private columnΠωλητήςGUID As Global.System.Data.DataColumn

        Private columnΑυτοκίνητοGUID As Global.System.Data.DataColumn

        Private columnΕνιαίοΑπό As Global.System.Data.DataColumn

        Private columnΕνιαίοΕώς As Global.System.Data.DataColumn

        Private columnΛοιπάΈξοδα As Global.System.Data.DataColumn

        Private columnΟνομα As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FT_ΣΔΑ_Επικεφαλίδα"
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

        Public ReadOnly Property ΦορητόΤερματικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦορητόΤερματικόGUID
            End Get
        End Property

        Public ReadOnly Property ΑιτιολογίαΣΔΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑιτιολογίαΣΔΑ
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικάΑριθμοίΑπόΕωςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικάΑριθμοίΑπόΕως
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςΚυκλοφορίαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμόςΚυκλοφορίας
            End Get
        End Property

        Public ReadOnly Property ΩραΑποστολήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΩραΑποστολής
            End Get
        End Property

        Public ReadOnly Property ΩραΕπιστροφήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΩραΕπιστροφής
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός
            End Get
        End Property

        Public ReadOnly Property ΠωλητήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠωλητήςGUID
            End Get
        End Property

        Public ReadOnly Property ΑυτοκίνητοGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτοκίνητοGUID
            End Get
        End Property

        Public ReadOnly Property ΕνιαίοΑπόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕνιαίοΑπό
            End Get
        End Property

        Public ReadOnly Property ΕνιαίοΕώςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕνιαίοΕώς
            End Get
        End Property

        Public ReadOnly Property ΛοιπάΈξοδαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛοιπάΈξοδα
            End Get
        End Property

        Public ReadOnly Property ΟνομαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟνομα
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FT_ΣΔΑ_ΕπικεφαλίδαRow
            Get
                Return CType(Me.Rows(index),FT_ΣΔΑ_ΕπικεφαλίδαRow)
            End Get
        End Property

        Public Event FT_ΣΔΑ_ΕπικεφαλίδαRowChanging As FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEventHandler

        Public Event FT_ΣΔΑ_ΕπικεφαλίδαRowChanged As FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEventHandler

        Public Event FT_ΣΔΑ_ΕπικεφαλίδαRowDeleting As FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEventHandler

        Public Event FT_ΣΔΑ_ΕπικεφαλίδαRowDeleted As FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEventHandler

        Public Overloads Sub AddFT_ΣΔΑ_ΕπικεφαλίδαRow(ByVal row As FT_ΣΔΑ_ΕπικεφαλίδαRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddFT_ΣΔΑ_ΕπικεφαλίδαRow(ByVal id As Global.System.Guid, ByVal ΦορητόΤερματικόGUID As Global.System.Guid, ByVal ΑιτιολογίαΣΔΑ As String, ByVal ΠαραστατικάΑριθμοίΑπόΕως As String, ByVal Ημερομηνία As Date, ByVal ΑριθμόςΚυκλοφορίας As String, ByVal ΩραΑποστολής As Date, ByVal ΩραΕπιστροφής As Date, ByVal Αριθμός As Integer, ByVal ΠωλητήςGUID As Global.System.Guid, ByVal ΑυτοκίνητοGUID As Global.System.Guid, ByVal ΕνιαίοΑπό As Integer, ByVal ΕνιαίοΕώς As Integer, ByVal ΛοιπάΈξοδα As Single, ByVal Ονομα As String) As FT_ΣΔΑ_ΕπικεφαλίδαRow
            Dim rowFT_ΣΔΑ_ΕπικεφαλίδαRow As FT_ΣΔΑ_ΕπικεφαλίδαRow = CType(Me.NewRow,FT_ΣΔΑ_ΕπικεφαλίδαRow)
            Dim columnValuesArray() As Object = New Object() {id, ΦορητόΤερματικόGUID, ΑιτιολογίαΣΔΑ, ΠαραστατικάΑριθμοίΑπόΕως, Ημερομηνία, ΑριθμόςΚυκλοφορίας, ΩραΑποστολής, ΩραΕπιστροφής, Αριθμός, ΠωλητήςGUID, ΑυτοκίνητοGUID, ΕνιαίοΑπό, ΕνιαίοΕώς, ΛοιπάΈξοδα, Ονομα}
            rowFT_ΣΔΑ_ΕπικεφαλίδαRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFT_ΣΔΑ_ΕπικεφαλίδαRow)
            Return rowFT_ΣΔΑ_ΕπικεφαλίδαRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As FT_ΣΔΑ_ΕπικεφαλίδαRow
            Return CType(Me.Rows.Find(New Object() {id}),FT_ΣΔΑ_ΕπικεφαλίδαRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FT_ΣΔΑ_ΕπικεφαλίδαDataTable = CType(MyBase.Clone,FT_ΣΔΑ_ΕπικεφαλίδαDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FT_ΣΔΑ_ΕπικεφαλίδαDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΦορητόΤερματικόGUID = MyBase.Columns("ΦορητόΤερματικόGUID")
            Me.columnΑιτιολογίαΣΔΑ = MyBase.Columns("ΑιτιολογίαΣΔΑ")
            Me.columnΠαραστατικάΑριθμοίΑπόΕως = MyBase.Columns("ΠαραστατικάΑριθμοίΑπόΕως")
            Me.columnΗμερομηνία = MyBase.Columns("Ημερομηνία")
            Me.columnΑριθμόςΚυκλοφορίας = MyBase.Columns("ΑριθμόςΚυκλοφορίας")
            Me.columnΩραΑποστολής = MyBase.Columns("ΩραΑποστολής")
            Me.columnΩραΕπιστροφής = MyBase.Columns("ΩραΕπιστροφής")
            Me.columnΑριθμός = MyBase.Columns("Αριθμός")
            Me.columnΠωλητήςGUID = MyBase.Columns("ΠωλητήςGUID")
            Me.columnΑυτοκίνητοGUID = MyBase.Columns("ΑυτοκίνητοGUID")
            Me.columnΕνιαίοΑπό = MyBase.Columns("ΕνιαίοΑπό")
            Me.columnΕνιαίοΕώς = MyBase.Columns("ΕνιαίοΕώς")
            Me.columnΛοιπάΈξοδα = MyBase.Columns("ΛοιπάΈξοδα")
            Me.columnΟνομα = MyBase.Columns("Ονομα")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΦορητόΤερματικόGUID = New Global.System.Data.DataColumn("ΦορητόΤερματικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦορητόΤερματικόGUID)
            Me.columnΑιτιολογίαΣΔΑ = New Global.System.Data.DataColumn("ΑιτιολογίαΣΔΑ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑιτιολογίαΣΔΑ)
            Me.columnΠαραστατικάΑριθμοίΑπόΕως = New Global.System.Data.DataColumn("ΠαραστατικάΑριθμοίΑπόΕως", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικάΑριθμοίΑπόΕως)
            Me.columnΗμερομηνία = New Global.System.Data.DataColumn("Ημερομηνία", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία)
            Me.columnΑριθμόςΚυκλοφορίας = New Global.System.Data.DataColumn("ΑριθμόςΚυκλοφορίας", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμόςΚυκλοφορίας)
            Me.columnΩραΑποστολής = New Global.System.Data.DataColumn("ΩραΑποστολής", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΩραΑποστολής)
            Me.columnΩραΕπιστροφής = New Global.System.Data.DataColumn("ΩραΕπιστροφής", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΩραΕπιστροφής)
            Me.columnΑριθμός = New Global.System.Data.DataColumn("Αριθμός", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός)
            Me.columnΠωλητήςGUID = New Global.System.Data.DataColumn("ΠωλητήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠωλητήςGUID)
            Me.columnΑυτοκίνητοGUID = New Global.System.Data.DataColumn("ΑυτοκίνητοGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτοκίνητοGUID)
            Me.columnΕνιαίοΑπό = New Global.System.Data.DataColumn("ΕνιαίοΑπό", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕνιαίοΑπό)
            Me.columnΕνιαίοΕώς = New Global.System.Data.DataColumn("ΕνιαίοΕώς", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕνιαίοΕώς)
            Me.columnΛοιπάΈξοδα = New Global.System.Data.DataColumn("ΛοιπάΈξοδα", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛοιπάΈξοδα)
            Me.columnΟνομα = New Global.System.Data.DataColumn("Ονομα", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟνομα)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewFT_ΣΔΑ_ΕπικεφαλίδαRow() As FT_ΣΔΑ_ΕπικεφαλίδαRow
            Return CType(Me.NewRow,FT_ΣΔΑ_ΕπικεφαλίδαRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FT_ΣΔΑ_ΕπικεφαλίδαRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FT_ΣΔΑ_ΕπικεφαλίδαRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FT_ΣΔΑ_ΕπικεφαλίδαRowChanged(Me, New FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEvent(CType(e.Row,FT_ΣΔΑ_ΕπικεφαλίδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FT_ΣΔΑ_ΕπικεφαλίδαRowChanging(Me, New FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEvent(CType(e.Row,FT_ΣΔΑ_ΕπικεφαλίδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FT_ΣΔΑ_ΕπικεφαλίδαRowDeleted(Me, New FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEvent(CType(e.Row,FT_ΣΔΑ_ΕπικεφαλίδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FT_ΣΔΑ_ΕπικεφαλίδαRowDeleting(Me, New FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEvent(CType(e.Row,FT_ΣΔΑ_ΕπικεφαλίδαRow), e.Action))
        End Sub

        Public Sub RemoveFT_ΣΔΑ_ΕπικεφαλίδαRow(ByVal row As FT_ΣΔΑ_ΕπικεφαλίδαRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FT_ΣΔΑ_ΕπικεφαλίδαRow
        Inherits Global.System.Data.DataRow

        Private tableFT_ΣΔΑ_Επικεφαλίδα As FT_ΣΔΑ_ΕπικεφαλίδαDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFT_ΣΔΑ_Επικεφαλίδα = CType(Me.Table,FT_ΣΔΑ_ΕπικεφαλίδαDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.idColumn) = value
            End Set
        End Property

        Public Property ΦορητόΤερματικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΦορητόΤερματικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦορητόΤερματικόGUID' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΦορητόΤερματικόGUIDColumn) = value
            End Set
        End Property

        Public Property ΑιτιολογίαΣΔΑ() As String
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑιτιολογίαΣΔΑColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑιτιολογίαΣΔΑ' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑιτιολογίαΣΔΑColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικάΑριθμοίΑπόΕως() As String
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΠαραστατικάΑριθμοίΑπόΕωςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικάΑριθμοίΑπόΕως' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΠαραστατικάΑριθμοίΑπόΕωςColumn) = value
            End Set
        End Property

        Public Property Ημερομηνία() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΗμερομηνίαColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΗμερομηνίαColumn) = value
            End Set
        End Property

        Public Property ΑριθμόςΚυκλοφορίας() As String
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑριθμόςΚυκλοφορίαςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑριθμόςΚυκλοφορίας' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑριθμόςΚυκλοφορίαςColumn) = value
            End Set
        End Property

        Public Property ΩραΑποστολής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΩραΑποστολήςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΩραΑποστολής' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΩραΑποστολήςColumn) = value
            End Set
        End Property

        Public Property ΩραΕπιστροφής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΩραΕπιστροφήςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΩραΕπιστροφής' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΩραΕπιστροφήςColumn) = value
            End Set
        End Property

        Public Property Αριθμός() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑριθμόςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑριθμόςColumn) = value
            End Set
        End Property

        Public Property ΠωλητήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΠωλητήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠωλητήςGUID' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΠωλητήςGUIDColumn) = value
            End Set
        End Property

        Public Property ΑυτοκίνητοGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑυτοκίνητοGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτοκίνητοGUID' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑυτοκίνητοGUIDColumn) = value
            End Set
        End Property

        Public Property ΕνιαίοΑπό() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΕνιαίοΑπόColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕνιαίοΑπό' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΕνιαίοΑπόColumn) = value
            End Set
        End Property

        Public Property ΕνιαίοΕώς() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΕνιαίοΕώςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕνιαίοΕώς' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΕνιαίοΕώςColumn) = value
            End Set
        End Property

        Public Property ΛοιπάΈξοδα() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΛοιπάΈξοδαColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛοιπάΈξοδα' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΛοιπάΈξοδαColumn) = value
            End Set
        End Property

        Public Property Ονομα() As String
            Get
                Try 
                    Return CType(Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΟνομαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ονομα' in table 'FT_ΣΔΑ_Επικεφαλίδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΟνομαColumn) = value
            End Set
        End Property

        Public Function IsΦορητόΤερματικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΦορητόΤερματικόGUIDColumn)
        End Function

        Public Sub SetΦορητόΤερματικόGUIDNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΦορητόΤερματικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑιτιολογίαΣΔΑNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑιτιολογίαΣΔΑColumn)
        End Function

        Public Sub SetΑιτιολογίαΣΔΑNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑιτιολογίαΣΔΑColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικάΑριθμοίΑπόΕωςNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΠαραστατικάΑριθμοίΑπόΕωςColumn)
        End Function

        Public Sub SetΠαραστατικάΑριθμοίΑπόΕωςNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΠαραστατικάΑριθμοίΑπόΕωςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΗμερομηνίαColumn)
        End Function

        Public Sub SetΗμερομηνίαNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΗμερομηνίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςΚυκλοφορίαςNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑριθμόςΚυκλοφορίαςColumn)
        End Function

        Public Sub SetΑριθμόςΚυκλοφορίαςNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑριθμόςΚυκλοφορίαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΩραΑποστολήςNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΩραΑποστολήςColumn)
        End Function

        Public Sub SetΩραΑποστολήςNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΩραΑποστολήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΩραΕπιστροφήςNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΩραΕπιστροφήςColumn)
        End Function

        Public Sub SetΩραΕπιστροφήςNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΩραΕπιστροφήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑριθμόςColumn)
        End Function

        Public Sub SetΑριθμόςNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑριθμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠωλητήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΠωλητήςGUIDColumn)
        End Function

        Public Sub SetΠωλητήςGUIDNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΠωλητήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτοκίνητοGUIDNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑυτοκίνητοGUIDColumn)
        End Function

        Public Sub SetΑυτοκίνητοGUIDNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΑυτοκίνητοGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕνιαίοΑπόNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΕνιαίοΑπόColumn)
        End Function

        Public Sub SetΕνιαίοΑπόNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΕνιαίοΑπόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕνιαίοΕώςNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΕνιαίοΕώςColumn)
        End Function

        Public Sub SetΕνιαίοΕώςNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΕνιαίοΕώςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛοιπάΈξοδαNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΛοιπάΈξοδαColumn)
        End Function

        Public Sub SetΛοιπάΈξοδαNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΛοιπάΈξοδαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟνομαNull() As Boolean
            Return Me.IsNull(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΟνομαColumn)
        End Function

        Public Sub SetΟνομαNull()
            Me(Me.tableFT_ΣΔΑ_Επικεφαλίδα.ΟνομαColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class FT_ΣΔΑ_ΕπικεφαλίδαRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As FT_ΣΔΑ_ΕπικεφαλίδαRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FT_ΣΔΑ_ΕπικεφαλίδαRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FT_ΣΔΑ_ΕπικεφαλίδαRow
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
