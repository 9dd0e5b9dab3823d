Partial Public Class ΛισταΠαραστατικώνDataSet

    Public Delegate Sub ΛισταΠαραστατικωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΛισταΠαραστατικωνRowChangeEvent)

    Public Delegate Sub ΕίδηΠαραστατικούRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΠαραστατικούRowChangeEvent)

    Public Delegate Sub ΛαθηΠαραμετροποιησηςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΛαθηΠαραμετροποιησηςRowChangeEvent)

    Public Delegate Sub ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEvent)
    Partial Public Class ΛισταΠαραστατικωνDataTable

        Private columnπαραστατικούGUID As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΠαραστατικού As Global.System.Data.DataColumn

        Private columnΕπωνυμία As Global.System.Data.DataColumn

        Private columnΠαραστατικό As Global.System.Data.DataColumn

        Private columnΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑξίαΦΠΑ As Global.System.Data.DataColumn

        Private columnΤελικήΑξία As Global.System.Data.DataColumn

        Private columnΠεριγραφήΠαραστατικού As Global.System.Data.DataColumn

        Private columnΑποτέλεσμαΑποστολής As Global.System.Data.DataColumn

        Private columnLastUpdate As Global.System.Data.DataColumn

        Private columnInvoiceUid As Global.System.Data.DataColumn

        Private columnInvoiceMark As Global.System.Data.DataColumn

        Private columnpostXML As Global.System.Data.DataColumn

        Private columnresponseXML As Global.System.Data.DataColumn

        Private columnεντολή As Global.System.Data.DataColumn

        Private columnΕίναιΑκυρωμένο As Global.System.Data.DataColumn

        Private columncancellationMark As Global.System.Data.DataColumn

        Private columngetXML As Global.System.Data.DataColumn

        Private columnmyDATALastMARK As Global.System.Data.DataColumn

        Private columnmyDATACancellationMARK As Global.System.Data.DataColumn

        Private columnmyDATAcancellationDate As Global.System.Data.DataColumn

        Private columnΑιτιολογία As Global.System.Data.DataColumn

        Private columnΕπάγγελμα As Global.System.Data.DataColumn

        Private columnΑΦΜ As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΛισταΠαραστατικων"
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

        Public ReadOnly Property παραστατικούGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnπαραστατικούGUID
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΕπωνυμίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπωνυμία
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικό
            End Get
        End Property

        Public ReadOnly Property ΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑξίαΦΠΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΦΠΑ
            End Get
        End Property

        Public ReadOnly Property ΤελικήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤελικήΑξία
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΑποτέλεσμαΑποστολήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποτέλεσμαΑποστολής
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property InvoiceUidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiceUid
            End Get
        End Property

        Public ReadOnly Property InvoiceMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiceMark
            End Get
        End Property

        Public ReadOnly Property postXMLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpostXML
            End Get
        End Property

        Public ReadOnly Property responseXMLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresponseXML
            End Get
        End Property

        Public ReadOnly Property εντολήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnεντολή
            End Get
        End Property

        Public ReadOnly Property ΕίναιΑκυρωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίναιΑκυρωμένο
            End Get
        End Property

        Public ReadOnly Property cancellationMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncancellationMark
            End Get
        End Property

        Public ReadOnly Property getXMLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngetXML
            End Get
        End Property

        Public ReadOnly Property myDATALastMARKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmyDATALastMARK
            End Get
        End Property

        Public ReadOnly Property myDATACancellationMARKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmyDATACancellationMARK
            End Get
        End Property

        Public ReadOnly Property myDATAcancellationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmyDATAcancellationDate
            End Get
        End Property

        Public ReadOnly Property ΑιτιολογίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑιτιολογία
            End Get
        End Property

        Public ReadOnly Property ΕπάγγελμαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπάγγελμα
            End Get
        End Property

        Public ReadOnly Property ΑΦΜColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΦΜ
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΛισταΠαραστατικωνRow
            Get
                Return CType(Me.Rows(index),ΛισταΠαραστατικωνRow)
            End Get
        End Property

        Public Event ΛισταΠαραστατικωνRowChanging As ΛισταΠαραστατικωνRowChangeEventHandler

        Public Event ΛισταΠαραστατικωνRowChanged As ΛισταΠαραστατικωνRowChangeEventHandler

        Public Event ΛισταΠαραστατικωνRowDeleting As ΛισταΠαραστατικωνRowChangeEventHandler

        Public Event ΛισταΠαραστατικωνRowDeleted As ΛισταΠαραστατικωνRowChangeEventHandler

        Public Overloads Sub AddΛισταΠαραστατικωνRow(ByVal row As ΛισταΠαραστατικωνRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΛισταΠαραστατικωνRow(ByVal παραστατικούGUID As Global.System.Guid, ByVal ΗμερομηνίαΠαραστατικού As Date, ByVal Επωνυμία As String, ByVal Παραστατικό As String, ByVal ΚαθαρήΑξία As Decimal, ByVal ΑξίαΦΠΑ As Decimal, ByVal ΤελικήΑξία As Decimal, ByVal ΠεριγραφήΠαραστατικού As String, ByVal ΑποτέλεσμαΑποστολής As String, ByVal LastUpdate As Date, ByVal InvoiceUid As String, ByVal InvoiceMark As String, ByVal postXML As String, ByVal responseXML As String, ByVal εντολή As String, ByVal ΕίναιΑκυρωμένο As Boolean, ByVal cancellationMark As String, ByVal getXML As String, ByVal myDATALastMARK As String, ByVal myDATACancellationMARK As String, ByVal myDATAcancellationDate As String, ByVal Αιτιολογία As String, ByVal Επάγγελμα As String, ByVal ΑΦΜ As String) As ΛισταΠαραστατικωνRow
            Dim rowΛισταΠαραστατικωνRow As ΛισταΠαραστατικωνRow = CType(Me.NewRow,ΛισταΠαραστατικωνRow)
            Dim columnValuesArray() As Object = New Object() {παραστατικούGUID, ΗμερομηνίαΠαραστατικού, Επωνυμία, Παραστατικό, ΚαθαρήΑξία, ΑξίαΦΠΑ, ΤελικήΑξία, ΠεριγραφήΠαραστατικού, ΑποτέλεσμαΑποστολής, LastUpdate, InvoiceUid, InvoiceMark, postXML, responseXML, εντολή, ΕίναιΑκυρωμένο, cancellationMark, getXML, myDATALastMARK, myDATACancellationMARK, myDATAcancellationDate, Αιτιολογία, Επάγγελμα, ΑΦΜ}
            rowΛισταΠαραστατικωνRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΛισταΠαραστατικωνRow)
            Return rowΛισταΠαραστατικωνRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΛισταΠαραστατικωνDataTable = CType(MyBase.Clone,ΛισταΠαραστατικωνDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΛισταΠαραστατικωνDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnπαραστατικούGUID = MyBase.Columns("παραστατικούGUID")
            Me.columnΗμερομηνίαΠαραστατικού = MyBase.Columns("ΗμερομηνίαΠαραστατικού")
            Me.columnΕπωνυμία = MyBase.Columns("Επωνυμία")
            Me.columnΠαραστατικό = MyBase.Columns("Παραστατικό")
            Me.columnΚαθαρήΑξία = MyBase.Columns("ΚαθαρήΑξία")
            Me.columnΑξίαΦΠΑ = MyBase.Columns("ΑξίαΦΠΑ")
            Me.columnΤελικήΑξία = MyBase.Columns("ΤελικήΑξία")
            Me.columnΠεριγραφήΠαραστατικού = MyBase.Columns("ΠεριγραφήΠαραστατικού")
            Me.columnΑποτέλεσμαΑποστολής = MyBase.Columns("ΑποτέλεσμαΑποστολής")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnInvoiceUid = MyBase.Columns("InvoiceUid")
            Me.columnInvoiceMark = MyBase.Columns("InvoiceMark")
            Me.columnpostXML = MyBase.Columns("postXML")
            Me.columnresponseXML = MyBase.Columns("responseXML")
            Me.columnεντολή = MyBase.Columns("εντολή")
            Me.columnΕίναιΑκυρωμένο = MyBase.Columns("ΕίναιΑκυρωμένο")
            Me.columncancellationMark = MyBase.Columns("cancellationMark")
            Me.columngetXML = MyBase.Columns("getXML")
            Me.columnmyDATALastMARK = MyBase.Columns("myDATALastMARK")
            Me.columnmyDATACancellationMARK = MyBase.Columns("myDATACancellationMARK")
            Me.columnmyDATAcancellationDate = MyBase.Columns("myDATAcancellationDate")
            Me.columnΑιτιολογία = MyBase.Columns("Αιτιολογία")
            Me.columnΕπάγγελμα = MyBase.Columns("Επάγγελμα")
            Me.columnΑΦΜ = MyBase.Columns("ΑΦΜ")
        End Sub

        Private Sub InitClass()
            Me.columnπαραστατικούGUID = New Global.System.Data.DataColumn("παραστατικούGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnπαραστατικούGUID)
            Me.columnΗμερομηνίαΠαραστατικού = New Global.System.Data.DataColumn("ΗμερομηνίαΠαραστατικού", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΠαραστατικού)
            Me.columnΕπωνυμία = New Global.System.Data.DataColumn("Επωνυμία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπωνυμία)
            Me.columnΠαραστατικό = New Global.System.Data.DataColumn("Παραστατικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό)
            Me.columnΚαθαρήΑξία = New Global.System.Data.DataColumn("ΚαθαρήΑξία", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚαθαρήΑξία)
            Me.columnΑξίαΦΠΑ = New Global.System.Data.DataColumn("ΑξίαΦΠΑ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΦΠΑ)
            Me.columnΤελικήΑξία = New Global.System.Data.DataColumn("ΤελικήΑξία", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤελικήΑξία)
            Me.columnΠεριγραφήΠαραστατικού = New Global.System.Data.DataColumn("ΠεριγραφήΠαραστατικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΠαραστατικού)
            Me.columnΑποτέλεσμαΑποστολής = New Global.System.Data.DataColumn("ΑποτέλεσμαΑποστολής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποτέλεσμαΑποστολής)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnInvoiceUid = New Global.System.Data.DataColumn("InvoiceUid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceUid)
            Me.columnInvoiceMark = New Global.System.Data.DataColumn("InvoiceMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceMark)
            Me.columnpostXML = New Global.System.Data.DataColumn("postXML", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpostXML)
            Me.columnresponseXML = New Global.System.Data.DataColumn("responseXML", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresponseXML)
            Me.columnεντολή = New Global.System.Data.DataColumn("εντολή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnεντολή)
            Me.columnΕίναιΑκυρωμένο = New Global.System.Data.DataColumn("ΕίναιΑκυρωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίναιΑκυρωμένο)
            Me.columncancellationMark = New Global.System.Data.DataColumn("cancellationMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncancellationMark)
            Me.columngetXML = New Global.System.Data.DataColumn("getXML", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngetXML)
            Me.columnmyDATALastMARK = New Global.System.Data.DataColumn("myDATALastMARK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmyDATALastMARK)
            Me.columnmyDATACancellationMARK = New Global.System.Data.DataColumn("myDATACancellationMARK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmyDATACancellationMARK)
            Me.columnmyDATAcancellationDate = New Global.System.Data.DataColumn("myDATAcancellationDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmyDATAcancellationDate)
            Me.columnΑιτιολογία = New Global.System.Data.DataColumn("Αιτιολογία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑιτιολογία)
            Me.columnΕπάγγελμα = New Global.System.Data.DataColumn("Επάγγελμα", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπάγγελμα)
            Me.columnΑΦΜ = New Global.System.Data.DataColumn("ΑΦΜ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΦΜ)
        End Sub

        Public Function NewΛισταΠαραστατικωνRow() As ΛισταΠαραστατικωνRow
            Return CType(Me.NewRow,ΛισταΠαραστατικωνRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΛισταΠαραστατικωνRow(builder)
        End Function
    End Class
    Partial Public Class ΛισταΠαραστατικωνRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΛισταΠαραστατικων = CType(Me.Table,ΛισταΠαραστατικωνDataTable)
        End Sub

        Public Function IsπαραστατικούGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.παραστατικούGUIDColumn)
        End Function

        Public Sub SetπαραστατικούGUIDNull()
            Me(Me.tableΛισταΠαραστατικων.παραστατικούGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsεντολήNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.εντολήColumn)
        End Function

        Public Sub SetεντολήNull()
            Me(Me.tableΛισταΠαραστατικων.εντολήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίναιΑκυρωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΕίναιΑκυρωμένοColumn)
        End Function

        Public Sub SetΕίναιΑκυρωμένοNull()
            Me(Me.tableΛισταΠαραστατικων.ΕίναιΑκυρωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IscancellationMarkNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.cancellationMarkColumn)
        End Function

        Public Sub SetcancellationMarkNull()
            Me(Me.tableΛισταΠαραστατικων.cancellationMarkColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsgetXMLNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.getXMLColumn)
        End Function

        Public Sub SetgetXMLNull()
            Me(Me.tableΛισταΠαραστατικων.getXMLColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsmyDATALastMARKNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.myDATALastMARKColumn)
        End Function

        Public Sub SetmyDATALastMARKNull()
            Me(Me.tableΛισταΠαραστατικων.myDATALastMARKColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsmyDATACancellationMARKNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.myDATACancellationMARKColumn)
        End Function

        Public Sub SetmyDATACancellationMARKNull()
            Me(Me.tableΛισταΠαραστατικων.myDATACancellationMARKColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsmyDATAcancellationDateNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.myDATAcancellationDateColumn)
        End Function

        Public Sub SetmyDATAcancellationDateNull()
            Me(Me.tableΛισταΠαραστατικων.myDATAcancellationDateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑιτιολογίαNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΑιτιολογίαColumn)
        End Function

        Public Sub SetΑιτιολογίαNull()
            Me(Me.tableΛισταΠαραστατικων.ΑιτιολογίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπάγγελμαNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΕπάγγελμαColumn)
        End Function

        Public Sub SetΕπάγγελμαNull()
            Me(Me.tableΛισταΠαραστατικων.ΕπάγγελμαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΦΜNull() As Boolean
            Return Me.IsNull(Me.tableΛισταΠαραστατικων.ΑΦΜColumn)
        End Function

        Public Sub SetΑΦΜNull()
            Me(Me.tableΛισταΠαραστατικων.ΑΦΜColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetΕίδηΠαραστατικούRows() As ΕίδηΠαραστατικούRow()
            If (Me.Table.ChildRelations("ΛισταΠαραστατικων_ΕίδηΠαραστατικού") Is Nothing) Then
                Return New ΕίδηΠαραστατικούRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ΛισταΠαραστατικων_ΕίδηΠαραστατικού")),ΕίδηΠαραστατικούRow())
            End If
        End Function

        Public Function GetΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRows() As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow()
            If (Me.Table.ChildRelations("ΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί") Is Nothing) Then
                Return New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί")),ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow())
            End If
        End Function
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΛισταΠαραστατικωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΛισταΠαραστατικωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΛισταΠαραστατικωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΛισταΠαραστατικωνRow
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
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΠαραστατικούRow
        Inherits Global.System.Data.DataRow

        Private tableΕίδηΠαραστατικού As ΕίδηΠαραστατικούDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΠαραστατικού = CType(Me.Table,ΕίδηΠαραστατικούDataTable)
        End Sub

        Public Property ΠαραστατικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΠαραστατικού.ΠαραστατικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικόGUID' in table 'ΕίδηΠαραστατικού' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΠαραστατικού.ΠαραστατικόGUIDColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΠαραστατικού.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΕίδηΠαραστατικού' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΠαραστατικού.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΠαραστατικού.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕίδηΠαραστατικού' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΠαραστατικού.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property Κατηγορίας() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΠαραστατικού.ΚατηγορίαςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κατηγορίας' in table 'ΕίδηΠαραστατικού' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΠαραστατικού.ΚατηγορίαςColumn) = value
            End Set
        End Property

        Public Property ΛισταΠαραστατικωνRow() As ΛισταΠαραστατικωνRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ΛισταΠαραστατικων_ΕίδηΠαραστατικού")),ΛισταΠαραστατικωνRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ΛισταΠαραστατικων_ΕίδηΠαραστατικού"))
            End Set
        End Property

        Public Function IsΠαραστατικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΠαραστατικού.ΠαραστατικόGUIDColumn)
        End Function

        Public Sub SetΠαραστατικόGUIDNull()
            Me(Me.tableΕίδηΠαραστατικού.ΠαραστατικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΠαραστατικού.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΕίδηΠαραστατικού.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΠαραστατικού.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδηΠαραστατικού.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΠαραστατικού.ΚατηγορίαςColumn)
        End Function

        Public Sub SetΚατηγορίαςNull()
            Me(Me.tableΕίδηΠαραστατικού.ΚατηγορίαςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΠαραστατικούRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΠαραστατικούRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΠαραστατικούRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΠαραστατικούRow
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
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΛαθηΠαραμετροποιησηςRow
        Inherits Global.System.Data.DataRow

        Private tableΛαθηΠαραμετροποιησης As ΛαθηΠαραμετροποιησηςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΛαθηΠαραμετροποιησης = CType(Me.Table,ΛαθηΠαραμετροποιησηςDataTable)
        End Sub

        Public Property Λάθος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛαθηΠαραμετροποιησης.ΛάθοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Λάθος' in table 'ΛαθηΠαραμετροποιησης' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛαθηΠαραμετροποιησης.ΛάθοςColumn) = value
            End Set
        End Property

        Public Property Τιμή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛαθηΠαραμετροποιησης.ΤιμήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τιμή' in table 'ΛαθηΠαραμετροποιησης' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛαθηΠαραμετροποιησης.ΤιμήColumn) = value
            End Set
        End Property

        Public Property Περισσότερα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΛαθηΠαραμετροποιησης.ΠερισσότεραColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περισσότερα' in table 'ΛαθηΠαραμετροποιησης' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΛαθηΠαραμετροποιησης.ΠερισσότεραColumn) = value
            End Set
        End Property

        Public Function IsΛάθοςNull() As Boolean
            Return Me.IsNull(Me.tableΛαθηΠαραμετροποιησης.ΛάθοςColumn)
        End Function

        Public Sub SetΛάθοςNull()
            Me(Me.tableΛαθηΠαραμετροποιησης.ΛάθοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήNull() As Boolean
            Return Me.IsNull(Me.tableΛαθηΠαραμετροποιησης.ΤιμήColumn)
        End Function

        Public Sub SetΤιμήNull()
            Me(Me.tableΛαθηΠαραμετροποιησης.ΤιμήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠερισσότεραNull() As Boolean
            Return Me.IsNull(Me.tableΛαθηΠαραμετροποιησης.ΠερισσότεραColumn)
        End Function

        Public Sub SetΠερισσότεραNull()
            Me(Me.tableΛαθηΠαραμετροποιησης.ΠερισσότεραColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΛαθηΠαραμετροποιησηςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΛαθηΠαραμετροποιησηςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΛαθηΠαραμετροποιησηςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΛαθηΠαραμετροποιησηςRow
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
    Partial Public Class ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable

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

        Public ReadOnly Property ΠαραστατικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικόGUID
            End Get
        End Property

        Public ReadOnly Property ειδώνΛογιστικήΟμάδαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnειδώνΛογιστικήΟμάδαGUID
            End Get
        End Property

        Public ReadOnly Property κατηγορίαΦορολογίαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnκατηγορίαΦορολογίαςGUID
            End Get
        End Property

        Public ReadOnly Property μοντέλοςΣύνδεσηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnμοντέλοςΣύνδεσηςGUID
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΚωδικόςΕίδουςΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΚωδικόςΕίδουςΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow
            Get
                Return CType(Me.Rows(index),ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
            End Get
        End Property

        Public Overloads Sub AddΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow(ByVal row As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow(ByVal id As Global.System.Guid, ByVal LastUpdate As Date, ByVal ΠαραστατικόGUID As Global.System.Guid, ByVal ειδώνΛογιστικήΟμάδαGUID As Global.System.Guid, ByVal κατηγορίαΦορολογίαςGUID As Global.System.Guid, ByVal μοντέλοςΣύνδεσηςGUID As Global.System.Guid, ByVal ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID As String) As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow
            Dim rowΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow = CType(Me.NewRow,ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
            Dim columnValuesArray() As Object = New Object() {id, LastUpdate, ΠαραστατικόGUID, ειδώνΛογιστικήΟμάδαGUID, κατηγορίαΦορολογίαςGUID, μοντέλοςΣύνδεσηςGUID, ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID}
            rowΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
            Return rowΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow
            Return CType(Me.Rows.Find(New Object() {id}),ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable = CType(MyBase.Clone,ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΠαραστατικόGUID = MyBase.Columns("ΠαραστατικόGUID")
            Me.columnειδώνΛογιστικήΟμάδαGUID = MyBase.Columns("ειδώνΛογιστικήΟμάδαGUID")
            Me.columnκατηγορίαΦορολογίαςGUID = MyBase.Columns("κατηγορίαΦορολογίαςGUID")
            Me.columnμοντέλοςΣύνδεσηςGUID = MyBase.Columns("μοντέλοςΣύνδεσηςGUID")
            Me.columnΑΑΔΕΚωδικόςΕίδουςΠαραστατικού = MyBase.Columns("ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού")
            Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = MyBase.Columns("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων")
            Me.columnΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID = MyBase.Columns("ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΠαραστατικόGUID = New Global.System.Data.DataColumn("ΠαραστατικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικόGUID)
            Me.columnειδώνΛογιστικήΟμάδαGUID = New Global.System.Data.DataColumn("ειδώνΛογιστικήΟμάδαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnειδώνΛογιστικήΟμάδαGUID)
            Me.columnκατηγορίαΦορολογίαςGUID = New Global.System.Data.DataColumn("κατηγορίαΦορολογίαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnκατηγορίαΦορολογίαςGUID)
            Me.columnμοντέλοςΣύνδεσηςGUID = New Global.System.Data.DataColumn("μοντέλοςΣύνδεσηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnμοντέλοςΣύνδεσηςGUID)
            Me.columnΑΑΔΕΚωδικόςΕίδουςΠαραστατικού = New Global.System.Data.DataColumn("ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΚωδικόςΕίδουςΠαραστατικού)
            Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = New Global.System.Data.DataColumn("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων)
            Me.columnΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID = New Global.System.Data.DataColumn("ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow() As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow
            Return CType(Me.NewRow,ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChanged(Me, New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChangeEvent(CType(e.Row,ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChanging(Me, New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChangeEvent(CType(e.Row,ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowDeleted(Me, New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChangeEvent(CType(e.Row,ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowDeleting(Me, New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChangeEvent(CType(e.Row,ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow), e.Action))
        End Sub

        Public Sub RemoveΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow(ByVal row As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow
        Inherits Global.System.Data.DataRow

        Private tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί = CType(Me.Table,ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.idColumn) = value
            End Set
        End Property

        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.LastUpdateColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.LastUpdateColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικόGUID' in table 'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUIDColumn) = value
            End Set
        End Property

        Public Property ειδώνΛογιστικήΟμάδαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ειδώνΛογιστικήΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ειδώνΛογιστικήΟμάδαGUID' in table 'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ειδώνΛογιστικήΟμάδαGUIDColumn) = value
            End Set
        End Property

        Public Property κατηγορίαΦορολογίαςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.κατηγορίαΦορολογίαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'κατηγορίαΦορολογίαςGUID' in table 'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.κατηγορίαΦορολογίαςGUIDColumn) = value
            End Set
        End Property

        Public Property μοντέλοςΣύνδεσηςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.μοντέλοςΣύνδεσηςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'μοντέλοςΣύνδεσηςGUID' in table 'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.μοντέλοςΣύνδεσηςGUIDColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΕίδουςΠαραστατικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού' in table 'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΕίδουςΠαραστατικούColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων' in table 'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID' in table 'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUIDColumn) = value
            End Set
        End Property

        Public Property ΛισταΠαραστατικωνRow() As ΛισταΠαραστατικωνRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί")),ΛισταΠαραστατικωνRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"))
            End Set
        End Property

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUIDColumn)
        End Function

        Public Sub SetΠαραστατικόGUIDNull()
            Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsειδώνΛογιστικήΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ειδώνΛογιστικήΟμάδαGUIDColumn)
        End Function

        Public Sub SetειδώνΛογιστικήΟμάδαGUIDNull()
            Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ειδώνΛογιστικήΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsκατηγορίαΦορολογίαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.κατηγορίαΦορολογίαςGUIDColumn)
        End Function

        Public Sub SetκατηγορίαΦορολογίαςGUIDNull()
            Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.κατηγορίαΦορολογίαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsμοντέλοςΣύνδεσηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.μοντέλοςΣύνδεσηςGUIDColumn)
        End Function

        Public Sub SetμοντέλοςΣύνδεσηςGUIDNull()
            Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.μοντέλοςΣύνδεσηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΚωδικόςΕίδουςΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΕίδουςΠαραστατικούColumn)
        End Function

        Public Sub SetΑΑΔΕΚωδικόςΕίδουςΠαραστατικούNull()
            Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΕίδουςΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn)
        End Function

        Public Sub SetΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνNull()
            Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUIDColumn)
        End Function

        Public Sub SetΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUIDNull()
            Me(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Rows() As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row()
            If (Me.Table.ChildRelations("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3") Is Nothing) Then
                Return New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3")),ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row())
            End If
        End Function
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow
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
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable
        Inherits Global.System.Data.TypedTableBase(Of ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)

        Private columnid As Global.System.Data.DataColumn

        Private columnLastUpdate As Global.System.Data.DataColumn

        Private columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού As Global.System.Data.DataColumn

        Private columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As Global.System.Data.DataColumn

        Private columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3"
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

        Public ReadOnly Property ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row
            Get
                Return CType(Me.Rows(index),ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)
            End Get
        End Property

        Public Event ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChanging As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEventHandler

        Public Event ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChanged As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEventHandler

        Public Event ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowDeleting As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEventHandler

        Public Event ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowDeleted As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEventHandler

        Public Overloads Sub AddΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row(ByVal row As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row(ByVal id As Global.System.Guid, ByVal LastUpdate As Date, ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων As String) As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row
            Dim rowΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row = CType(Me.NewRow,ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)
            Dim columnValuesArray() As Object = New Object() {id, LastUpdate, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων}
            rowΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)
            Return rowΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row
            Return CType(Me.Rows.Find(New Object() {id}),ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable = CType(MyBase.Clone,ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού = MyBase.Columns("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού")
            Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = MyBase.Columns("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων")
            Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων = MyBase.Columns("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού = New Global.System.Data.DataColumn("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού)
            Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = New Global.System.Data.DataColumn("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων)
            Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων = New Global.System.Data.DataColumn("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row() As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row
            Return CType(Me.NewRow,ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChanged(Me, New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEvent(CType(e.Row,ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChanging(Me, New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEvent(CType(e.Row,ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowDeleted(Me, New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEvent(CType(e.Row,ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowDeleting(Me, New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEvent(CType(e.Row,ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row), e.Action))
        End Sub

        Public Sub RemoveΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row(ByVal row As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row
        Inherits Global.System.Data.DataRow

        Private tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 = CType(Me.Table,ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.idColumn) = value
            End Set
        End Property

        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.LastUpdateColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.LastUpdateColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕκωδικόςΕίδουςΠαραστατικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕκωδικόςΕίδουςΠαραστατικού' in table 'ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων' in table 'ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων' in table 'ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow() As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3")),ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3"))
            End Set
        End Property

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕκωδικόςΕίδουςΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn)
        End Function

        Public Sub SetΑΑΔΕκωδικόςΕίδουςΠαραστατικούNull()
            Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn)
        End Function

        Public Sub SetΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνNull()
            Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn)
        End Function

        Public Sub SetΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνNull()
            Me(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3Row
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
