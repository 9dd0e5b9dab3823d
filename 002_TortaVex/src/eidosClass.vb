Imports System.Data.SqlClient
''' <summary>
''' Represents rows of the table named by Πινακας, loaded into an in-memory DataSet, with one row at
''' a time held as the current row dr. Every typed property reads through
''' Φερε_ΤοΠεριεχόμενοΤουΠεδίου and writes through Γραψε_ΣεΠεδιο against dr, so changes stay in
''' memory until Αποθηκευση sends them back through the adapter. There are two usual call orders. To
''' edit, construct, read or set properties, then save. To add a row, construct, call
''' ΝεαΕγγραφηΕναρξη, set properties, call ΝεαΕγγραφηΤελος, then save. Dispose the instance when
''' finished, because it holds the connection, adapter and DataSet.
''' </summary>
Public Class eidosClass
    Implements IDisposable

    ''' <summary>
    ''' Starts empty and receives the full ex.ToString text when the load inside a constructor
    ''' throws. Nothing in the class resets it, so an empty value after construction means the query
    ''' ran. A failed load still leaves an empty table behind, so checking this field is how a
    ''' caller tells a query that matched no rows from a query that failed.
    ''' </summary>
    Public ΛαθοςΣτοΦορτωμαDataset As string = ""
    
    ''' <summary>
    ''' Replaced with a fresh DataSet on every load. Tables(0) is the only table any method uses,
    ''' and after a load it always exists because a failed fill adds an empty one.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' The current row that every property getter and setter works on. It is the first loaded row,
    ''' Nothing when the query returned no rows or failed, or the detached row created by
    ''' ΝεαΕγγραφηΕναρξη.
    ''' </summary>
    Dim dr As DataRow
    Dim dt As DataTable
    ''' <summary>
    ''' Created once and reused. Φερε_Dataset assigns its SelectCommand, and the same adapter later
    ''' runs the save, so the insert, update and delete commands it uses are derived from that
    ''' select.
    ''' </summary>
    Dim da As New SqlDataAdapter
    ''' <summary>
    ''' The builder created here is replaced in Φερε_Dataset by one bound to da. That binding lets
    ''' da.Update generate INSERT, UPDATE and DELETE statements from the SELECT. SqlCommandBuilder
    ''' can build updates and deletes only when the selected columns include a primary key or unique
    ''' column.
    ''' </summary>
    Dim builder As New SqlCommandBuilder
    ''' <summary>
    ''' Each constructor replaces this with a connection built from its own connection string before
    ''' anything is loaded.
    ''' </summary>
    Dim cn As New SqlConnection ' η σύνδεση με τη βάση δεδομένων
    ''' <summary>
    ''' Every query built by the constructors reads from this table. The column names passed by the
    ''' properties below are looked up among the columns this table returns.
    ''' </summary>
    Const Πινακας As String = "Είδη"
    ' To Destructor με το οποίο εκκαθαρίζονται οι πόροι της κλάσης
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Runs the managed cleanup, then tells the garbage collector that this instance needs no
        ' finalizer pass.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Only the disposing branch does any work. It closes the connection if it is still open, then
    ''' disposes the table, adapter and DataSet and sets each field to Nothing. The null checks make
    ''' a second Dispose call harmless. After disposal, ds and da are Nothing, so methods that touch
    ''' them end in their own Catch blocks: ΠληθοςΕγγραφων returns 0, ΦερεΓεμάτοDataTable returns
    ''' Nothing and Αποθηκευση returns False.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Me.cn.State = ConnectionState.Open Then
                Me.cn.Close()
            End If
            If Not (Me.dt Is Nothing) Then
                Me.dt.Dispose()
                Me.dt = Nothing
            End If
            If Not (Me.da Is Nothing) Then
                Me.da.Dispose()
                Me.da = Nothing
            End If
            If Not (Me.ds Is Nothing) Then
                Me.ds.Dispose()
                Me.ds = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads every row of the table but makes only the first one current. The other rows stay
    ''' reachable through ΦερεΓεμάτοDataTable and are counted by ΠληθοςΕγγραφων. If the table is
    ''' empty or the load failed, dr is Nothing. Property getters then show a message box and return
    ''' type defaults, and setters throw until ΝεαΕγγραφηΕναρξη supplies a row.
    ''' </summary>
    Public Sub New(ConnectionString As String)
        Me.cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(string.format("Select * from {0}",Πινακας))
        ' Tables(0) always exists here, because Φερε_Dataset adds an empty table when the fill
        ' fails, so this test only separates "rows found" from "no rows".
        If Me.ds.Tables(0).Rows.Count > 0 Then
            dr = Me.ds.Tables(0).Rows(0)
        Else
            dr = nothing
        End If


    End Sub

    ''' <summary>
    ''' Loads the rows whose id equals the given value, sent as a quoted string literal. Single
    ''' quotes inside the value's text are doubled first, so a text of ab'c becomes where id
    ''' ='ab''c'. For a Guid argument the text is its standard hyphenated form. If several rows
    ''' match, only the first becomes current. A Nothing argument makes id.tostring throw before any
    ''' query runs.
    ''' </summary>
    Public Sub New(ConnectionString As String,id as object)
        Me.cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(string.format("Select * from {0} where id ='{1}'",Πινακας,id.tostring.Replace("'", "''")))
        If Me.ds.Tables(0).Rows.Count > 0 Then
            dr = Me.ds.Tables(0).Rows(0)
        Else
            dr = nothing
        End If


    End Sub


    ''' <summary>
    ''' Appends the Where text unchanged after the keyword where, so the caller must supply a
    ''' complete condition with its own quoting. For example, Κωδικός = 'A1' produces Select * from
    ''' Είδη where Κωδικός = 'A1'. A condition the server rejects does not throw here: the error
    ''' text lands in ΛαθοςΣτοΦορτωμαDataset and dr is left Nothing.
    ''' </summary>
    Public Sub New(ConnectionString As String,Where as string)
        Me.cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(string.format("Select * from {0} where {1}",Πινακας,Where))
        If Me.ds.Tables(0).Rows.Count > 0 Then
            dr = Me.ds.Tables(0).Rows(0)
        Else
            dr = nothing
        End If


    End Sub

    ''' <summary>
    ''' In the two field helpers, selects which conversion is applied to a value and which default
    ''' is returned when the column is missing or the value cannot be converted.
    ''' </summary>
    Enum Τύπος
        integerType
        stringType
        booleanType
        guidType
        dateType
        decimalType
    End Enum

    ''' <summary>
    ''' Runs the query sq into a fresh DataSet through the shared adapter and connection. The
    ''' connection is opened explicitly before Fill, and Fill leaves an already open connection
    ''' open. The second Try is therefore what closes it, and it runs whether or not the fill
    ''' succeeded. Errors raised while closing are ignored.
    ''' </summary>
    Private Sub Φερε_Dataset(sq As String)
        Try
            ' A new DataSet for each call means a repeated load never mixes its rows with those of
            ' an earlier one.
            Me.ds = New DataSet
            Me.da.SelectCommand = New SqlClient.SqlCommand(sq, Me.cn)
            ' Binding a builder to da here, before the fill, is what later lets Αποθηκευση produce
            ' write commands that match this same select.
            Me.builder = New SqlCommandBuilder(Me.da)
            Me.cn.Open()
            ' Fill puts the result in a table with the default name Table. Table is also the
            ' source table that da.Update(Me.ds) looks for when saving, which is why no table
            ' mapping is needed.
            Me.da.Fill(Me.ds)
        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
            ' ds cannot be Nothing here, because it is assigned first inside the Try. Adding an
            ' empty table guarantees the constructors can read Tables(0).Rows.Count without a
            ' second failure. If a table already exists when the error is caught, it is kept as it
            ' is.
            If Me.ds.Tables.Count = 0 Then Me.ds.Tables.Add(New DataTable)
        End Try
        Try
            If Me.cn.State = ConnectionState.Open Then
                Me.cn.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the live table held in ds, not a copy. Rows edited, added or deleted through it are
    ''' saved by Αποθηκευση exactly like changes made through the properties. The Catch returns
    ''' Nothing once Dispose has released ds.
    ''' </summary>
    Public Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            Return Me.ds.Tables(0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Every Guid getter returns Guid.Empty when the helper gives Nothing. That happens for a
    ''' missing column, a NULL value (whose text is empty) or a failed read. Otherwise the boxed
    ''' Guid from the row is unboxed. Reading Guid.Empty therefore cannot tell a stored Guid.Empty
    ''' from NULL.
    ''' </summary>
    Public Property id As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("id", Value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' String getters return "" when the column is missing or holds NULL, because CStr throws on a
    ''' database null and the helper falls back to "". They return Nothing only when the helper's
    ''' outer Catch fires, for example when there is no current row.
    ''' </summary>
    Public Property Κωδικός As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κωδικός", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("Κωδικός", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Περιγραφή As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Περιγραφή", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("Περιγραφή", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Like every setter, this changes only the in-memory row. The database sees the value only
    ''' after Αποθηκευση succeeds.
    ''' </summary>
    Public Property ΕναλλακτικόςΚωδικός As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕναλλακτικόςΚωδικός", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("ΕναλλακτικόςΚωδικός", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' The setter always stores a Guid, so assigning Guid.Empty writes that value rather than a
    ''' database null. A column cannot be set back to NULL through these properties.
    ''' </summary>
    Public Property ΚατηγορίαGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚατηγορίαGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΚατηγορίαGUID", Value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' Decimal getters convert with CDec, so any numeric column type is accepted. A NULL or
    ''' non-numeric value makes CDec throw, and the helper returns the Integer 0, which CType turns
    ''' into 0D. A stored NULL therefore reads the same as a stored zero.
    ''' </summary>
    Public Property ΤιμήΠώλησηςΧ As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμήΠώλησηςΧ", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("ΤιμήΠώλησηςΧ", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΤιμήΠώλησηςΛ As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμήΠώλησηςΛ", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("ΤιμήΠώλησηςΛ", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' Boolean getters turn NULL into False, because CBool throws on a database null and the helper
    ''' falls back to False. CBool also accepts numbers, so a stored 0 reads False and any other
    ''' number reads True.
    ''' </summary>
    Public Property Ανενεργό As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ανενεργό", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("Ανενεργό", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΜονάδαΜέτρησηςGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜονάδαΜέτρησηςGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΜονάδαΜέτρησηςGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΚλάσηΦΠΑGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚλάσηΦΠΑGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΚλάσηΦΠΑGUID", Value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' A string setter passes Nothing through unchanged, because DirectCast of Nothing to String is
    ''' allowed. What the row stores for it is decided by the DataRow, not by this class.
    ''' </summary>
    Public Property Σχόλιο As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Σχόλιο", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("Σχόλιο", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Each decimal setter writes its own column only. No price, markup or quantity field here is
    ''' recalculated from another when one is assigned.
    ''' </summary>
    Public Property ΤιμήΑγοράςΧρήστη As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμήΑγοράςΧρήστη", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("ΤιμήΑγοράςΧρήστη", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Μαρκάπ As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Μαρκάπ", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Μαρκάπ", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΕιδώνΧρωματολόγιοGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΧρωματολόγιοGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΧρωματολόγιοGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕιδώνΜεγεθολόγιοGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΜεγεθολόγιοGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΜεγεθολόγιοGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕχειΧρώμαΜέγεθος As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕχειΧρώμαΜέγεθος", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("ΕχειΧρώμαΜέγεθος", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΟμάδαΔέντρουGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΟμάδαΔέντρουGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΟμάδαΔέντρουGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕιδώνΛογιστικήΟμάδαGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΛογιστικήΟμάδαGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΛογιστικήΟμάδαGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕίδηΤμήμαΤαμειακήςGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕίδηΤμήμαΤαμειακήςGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕίδηΤμήμαΤαμειακήςGUID", Value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' Assigning a Boolean stores it directly. No other column changes with it, so related flags
    ''' must be set by the caller.
    ''' </summary>
    Public Property ΈχειΠαρτίδες As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΈχειΠαρτίδες", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("ΈχειΠαρτίδες", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΕλάχιστηΠοσότητα As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕλάχιστηΠοσότητα", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("ΕλάχιστηΠοσότητα", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΕπιθυμητήΠοσότητα As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕπιθυμητήΠοσότητα", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("ΕπιθυμητήΠοσότητα", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Υπόλοιπο As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Υπόλοιπο", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Υπόλοιπο", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Φωτογραφία As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Φωτογραφία", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("Φωτογραφία", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Συντηθέμενο As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συντηθέμενο", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("Συντηθέμενο", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Θέση As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Θέση", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("Θέση", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΑλληΠεριγραφή As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑλληΠεριγραφή", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("ΑλληΠεριγραφή", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΈχειΚρατήσεις As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΈχειΚρατήσεις", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("ΈχειΚρατήσεις", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠοσοστόΚρατήσεων As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠοσοστόΚρατήσεων", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("ΠοσοστόΚρατήσεων", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' Date getters map NULL to Nothing, which CType turns into DateTime's default value,
    ''' DateTime.MinValue. Callers should test for that value, not for Nothing.
    ''' </summary>
    Public Property ΗμερομηνίαΜεταβολής As System.DateTime
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΜεταβολής", Τύπος.dateType), system.DateTime)
        End Get
        Set(ByVal Value As system.DateTime)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΜεταβολής", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΕιδώνΟμάδα1 As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΟμάδα1", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΟμάδα1", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕιδώνΟμάδα2 As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΟμάδα2", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΟμάδα2", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕιδώνΟμάδα3 As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΟμάδα3", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΟμάδα3", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕιδώνΟμάδα4 As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΟμάδα4", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΟμάδα4", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕιδώνΟμάδα5 As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΟμάδα5", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΟμάδα5", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕιδώνΟμάδα6 As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδώνΟμάδα6", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΕιδώνΟμάδα6", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΤελευταίαΤιμήΚτήσης As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤελευταίαΤιμήΚτήσης", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("ΤελευταίαΤιμήΚτήσης", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' Read and written as a Guid like the other id-style columns, with the same Guid.Empty result
    ''' for NULL or a missing column.
    ''' </summary>
    Public Property Εγγυοδοσία As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Εγγυοδοσία", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("Εγγυοδοσία", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property MarkUpShop As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("MarkUpShop", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("MarkUpShop", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΔημοσίευσηShop As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔημοσίευσηShop", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("ΔημοσίευσηShop", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΤιμήΧShop As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμήΧShop", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("ΤιμήΧShop", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΜεγάληΠεριγραφή As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜεγάληΠεριγραφή", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("ΜεγάληΠεριγραφή", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Generic numeric column, read and written through the same decimal path: NULL reads as 0 and
    ''' assignments change only the in-memory row.
    ''' </summary>
    Public Property Real1 As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Real1", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Real1", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Real2 As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Real2", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Real2", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Real3 As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Real3", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Real3", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Real4 As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Real4", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Real4", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' Generic flag column, read through CBool with False for NULL, a missing column or a failed
    ''' read.
    ''' </summary>
    Public Property bit1 As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("bit1", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("bit1", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property bit2 As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("bit2", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("bit2", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property bit3 As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("bit3", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("bit3", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property bit4 As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("bit4", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("bit4", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Βάρος As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Βάρος", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Βάρος", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Μήκος As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Μήκος", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Μήκος", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Πλάτος As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πλάτος", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Πλάτος", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Υψος As System.Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Υψος", Τύπος.decimalType), system.Decimal)
        End Get
        Set(ByVal Value As system.Decimal)
            Γραψε_ΣεΠεδιο("Υψος", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΗμερομηνίαΕνημέρωσης As System.DateTime
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΕνημέρωσης", Τύπος.dateType), system.DateTime)
        End Get
        Set(ByVal Value As system.DateTime)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΕνημέρωσης", Value, Τύπος.dateType)
        End Set
    End Property
    ''' <summary>
    ''' This Guid column and the string column ΣυνδεδεμένοςΛογαριασμός below are separate fields.
    ''' Setting one never updates the other, so callers keep them consistent themselves.
    ''' </summary>
    Public Property ΣυνδεδεμένοςΛογαριασμόςGUID As System.Guid
        Get
            Dim o As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνδεδεμένοςΛογαριασμόςGUID", Τύπος.guidType)
            If o Is Nothing Then Return Nothing
            Return CType(o, system.Guid)
        End Get
        Set(ByVal Value As system.Guid)
            Γραψε_ΣεΠεδιο("ΣυνδεδεμένοςΛογαριασμόςGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΣυνδεδεμένοςΛογαριασμός As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνδεδεμένοςΛογαριασμός", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("ΣυνδεδεμένοςΛογαριασμός", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΕίναιΕγγυοδοσία As System.Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕίναιΕγγυοδοσία", Τύπος.booleanType), system.Boolean)
        End Get
        Set(ByVal Value As system.Boolean)
            Γραψε_ΣεΠεδιο("ΕίναιΕγγυοδοσία", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠεριγραφήΞενη As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠεριγραφήΞενη", Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String)
            Γραψε_ΣεΠεδιο("ΠεριγραφήΞενη", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Integer getters use CInt. If the column holds a fractional value, CInt rounds to the nearest
    ''' integer with ties going to the even one, so 2.5 reads as 2 and 3.5 as 4. NULL reads as 0.
    ''' </summary>
    Public Property Integer1 As Integer 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Integer1", Τύπος.integerType), Integer)
        End Get
        Set(ByVal Value As Integer )
            Γραψε_ΣεΠεδιο("Integer1", Value, Τύπος.integerType)
        End Set
    End Property
    Public Property Integer2 As Integer 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Integer2", Τύπος.integerType), Integer)
        End Get
        Set(ByVal Value As Integer )
            Γραψε_ΣεΠεδιο("Integer2", Value, Τύπος.integerType)
        End Set
    End Property
    Public Property Integer3 As Integer 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Integer3", Τύπος.integerType), Integer)
        End Get
        Set(ByVal Value As Integer )
            Γραψε_ΣεΠεδιο("Integer3", Value, Τύπος.integerType)
        End Set
    End Property
    Public Property Integer4 As Integer 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Integer4", Τύπος.integerType), Integer)
        End Get
        Set(ByVal Value As Integer )
            Γραψε_ΣεΠεδιο("Integer4", Value, Τύπος.integerType)
        End Set
    End Property
     Public Property AA  As Integer 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("AA" , Τύπος.integerType), Integer)
        End Get
        Set(ByVal Value As Integer  )
            Γραψε_ΣεΠεδιο("AA", Value, Τύπος.integerType)
        End Set
    End Property
    ''' <summary>
    ''' Nothing in this class sets this column on save or on edit. It changes only when a caller
    ''' assigns it.
    ''' </summary>
    Public Property LastUpdate  As System.DateTime
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("LastUpdate" , Τύπος.dateType), system.DateTime)
        End Get
        Set(ByVal Value As system.DateTime  )
            Γραψε_ΣεΠεδιο("LastUpdate", Value, Τύπος.dateType)
        End Set
    End Property
    ''' <summary>
    ''' The numbered text columns behave like every other string property: NULL or a missing column
    ''' reads as "", and each setter writes only its own column.
    ''' </summary>
    Public Property Κείμενο1  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο1" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο1", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο2  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο2" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο2", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο3  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο3" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο3", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο4  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο4" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο4", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' A plain stored column. Setting Κωδικός does not refresh it, so any value kept here must be
    ''' written explicitly.
    ''' </summary>
    Public Property ΚωδικόςSearchAny  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςSearchAny" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("ΚωδικόςSearchAny", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΠεριγραφήSearchAny  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠεριγραφήSearchAny" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("ΠεριγραφήSearchAny", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο5  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο5" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο5", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο6  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο6" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο6", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο7  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο7" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο7", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο8  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο8" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο8", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο9  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο9" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο9", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο10  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο10" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο10", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο11  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο11" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο11", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο12  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο12" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο12", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο13  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο13" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο13", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο14  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο14" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο14", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο15  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο15" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο15", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο16  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο16" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο16", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο17  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο17" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο17", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο18  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο18" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο18", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο19  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο19" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο19", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο20  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο20" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο20", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Another independent stored string. Setting ΕναλλακτικόςΚωδικός leaves it untouched.
    ''' </summary>
    Public Property ΚωδικόςSearchAnyΕναλλΚωδ  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςSearchAnyΕναλλΚωδ" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("ΚωδικόςSearchAnyΕναλλΚωδ", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Not stamped when ΤιμήΠώλησηςΧ or ΤιμήΠώλησηςΛ changes. Like every date setter, it stores
    ''' exactly the DateTime passed in.
    ''' </summary>
    Public Property ΤελΗμΑλλαγήςΤιμήςΠώλησης  As System.DateTime 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤελΗμΑλλαγήςΤιμήςΠώλησης" , Τύπος.dateType), system.DateTime )
        End Get
        Set(ByVal Value As system.DateTime )
            Γραψε_ΣεΠεδιο("ΤελΗμΑλλαγήςΤιμήςΠώλησης", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΚαθαρόΒάροςΚιβωτίου  As System.Decimal 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚαθαρόΒάροςΚιβωτίου" , Τύπος.decimalType), system.Decimal )
        End Get
        Set(ByVal Value As system.Decimal )
            Γραψε_ΣεΠεδιο("ΚαθαρόΒάροςΚιβωτίου", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΜικτόΒάροςΚιβωτίου  As System.Decimal 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜικτόΒάροςΚιβωτίου" , Τύπος.decimalType), system.Decimal )
        End Get
        Set(ByVal Value As system.Decimal )
            Γραψε_ΣεΠεδιο("ΜικτόΒάροςΚιβωτίου", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΠοσότηταΑνάΚιβώτιο  As System.Decimal 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠοσότηταΑνάΚιβώτιο" , Τύπος.decimalType), system.Decimal )
        End Get
        Set(ByVal Value As system.Decimal )
            Γραψε_ΣεΠεδιο("ΠοσότηταΑνάΚιβώτιο", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' The numbered text columns continue here with the same rules. If a column is absent from the
    ''' loaded table, reads give "" silently, while writes show a message and change nothing.
    ''' </summary>
    Public Property Κείμενο21  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο21" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο21", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο22  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο22" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο22", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο23  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο23" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο23", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο24  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο24" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο24", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο25  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο25" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο25", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο26  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο26" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο26", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο27  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο27" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο27", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο28  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο28" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο28", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο29  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο29" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο29", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο30  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο30" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο30", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο31  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο31" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο31", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο32  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο32" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο32", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο33  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο33" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο33", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο34  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο34" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο34", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο35  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο35" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο35", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο36  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο36" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο36", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο37  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο37" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο37", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο38  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο38" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο38", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο39  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο39" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο39", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο40  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο40" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("Κείμενο40", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Each setter boxes its typed value and hands it to Γραψε_ΣεΠεδιο, whose DirectCast needs
    ''' exactly that boxed type. If a property's declared type is changed without changing its Τύπος
    ''' argument, the write throws InvalidCastException.
    ''' </summary>
    Public Property EshopΤιμή  As System.Decimal 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("EshopΤιμή" , Τύπος.decimalType), system.Decimal )
        End Get
        Set(ByVal Value As system.Decimal )
            Γραψε_ΣεΠεδιο("EshopΤιμή", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' Not moved here automatically when EshopΤιμή is set. Each of the two prices is written only
    ''' by its own setter.
    ''' </summary>
    Public Property EshopΤιμήΠροηγούμενη  As System.Decimal 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("EshopΤιμήΠροηγούμενη" , Τύπος.decimalType), system.Decimal )
        End Get
        Set(ByVal Value As system.Decimal )
            Γραψε_ΣεΠεδιο("EshopΤιμήΠροηγούμενη", Value, Τύπος.decimalType)
        End Set
    End Property
   
    Public Property EshopΑναλυτικήΠεριγραφή  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("EshopΑναλυτικήΠεριγραφή" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("EshopΑναλυτικήΠεριγραφή", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property EshopΜικρήΠεριγραφή  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("EshopΜικρήΠεριγραφή" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("EshopΜικρήΠεριγραφή", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Read through CBool like the other flags. A missing column reads False without any message.
    ''' </summary>
    Public Property Ζυγιζόμενο  As system.Boolean 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ζυγιζόμενο" , Τύπος.booleanType), system.Boolean )
        End Get
        Set(ByVal Value As system.Boolean )
            Γραψε_ΣεΠεδιο("Ζυγιζόμενο", Value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΚωδικόςΚαυσίμου  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςΚαυσίμου" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("ΚωδικόςΚαυσίμου", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property web  As System.String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("web" , Τύπος.stringType), system.String)
        End Get
        Set(ByVal Value As system.String  )
            Γραψε_ΣεΠεδιο("web", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' The numbered date columns read NULL as DateTime.MinValue and store exactly the DateTime
    ''' assigned.
    ''' </summary>
    Public Property Ημερομηνία1  As System.DateTime 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία1" , Τύπος.dateType), system.DateTime )
        End Get
        Set(ByVal Value As system.DateTime )
            Γραψε_ΣεΠεδιο("Ημερομηνία1", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία2  As System.DateTime 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία2" , Τύπος.dateType), system.DateTime )
        End Get
        Set(ByVal Value As system.DateTime )
            Γραψε_ΣεΠεδιο("Ημερομηνία2", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία3  As System.DateTime 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία3" , Τύπος.dateType), system.DateTime )
        End Get
        Set(ByVal Value As system.DateTime )
            Γραψε_ΣεΠεδιο("Ημερομηνία3", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία4  As System.DateTime 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία4" , Τύπος.dateType), system.DateTime )
        End Get
        Set(ByVal Value As system.DateTime )
            Γραψε_ΣεΠεδιο("Ημερομηνία4", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΜέγιστηΕκπτωση  As System.Decimal 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜέγιστηΕκπτωση" , Τύπος.decimalType), system.Decimal )
        End Get
        Set(ByVal Value As system.Decimal )
            Γραψε_ΣεΠεδιο("ΜέγιστηΕκπτωση", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' No rule ties this value to ΜέγιστηΕκπτωση. Both setters accept any decimal, and any limit
    ''' between them is enforced by the caller.
    ''' </summary>
    Public Property Έκπτωση  As System.Decimal 
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Έκπτωση" , Τύπος.decimalType), system.Decimal )
        End Get
        Set(ByVal Value As system.Decimal )
            Γραψε_ΣεΠεδιο("Έκπτωση", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' Reads one column of the current row and converts it to the requested Τύπος, never letting a
    ''' conversion error escape. Each case has its own Try and returns a type default on failure:
    ''' False, Nothing, 0 or "". A column missing from the table gets the same defaults without a
    ''' message. Only a failure outside the per-case Try blocks, such as dr being Nothing or the row
    ''' being deleted, reaches the outer Catch, which shows the exception message and returns
    ''' Nothing.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(Column As String, ΤυποςΔεδομενων As Τύπος) As Object
        Try
            ' When dr is Nothing this line throws. The outer Catch handles it, and each property
            ' getter turns the resulting Nothing into its type's default.
            If Me.dr.Table.Columns.Contains(Column) Then
                Select Case ΤυποςΔεδομενων
                    Case Τύπος.booleanType
                        Try
                            ' A NULL value makes CBool throw, so the Catch below is what gives
                            ' False for a database null.
                            Dim val As Boolean = CBool(dr(Column))
                            Return val
                        Catch ex As System.Exception
                            Return False
                        End Try

                    Case Τύπος.dateType
                        Try
                            ' CDate also throws on a database null, and the Catch returns Nothing.
                            ' The date getters turn that into DateTime.MinValue.
                            Dim val As DateTime = CDate(dr(Column))
                            Return val
                        Catch ex As System.Exception
                            Return Nothing
                        End Try

                    Case Τύπος.guidType
                        Try
                            ' DBNull and an empty value both have empty text, so both become
                            ' Nothing. Any other value is returned exactly as stored in the row,
                            ' still boxed.
                            If Not dr(Column).ToString = "" Then
                                Return dr(Column)
                            Else
                                Return Nothing
                            End If

                        Catch ex As System.Exception
                            Return Nothing
                        End Try

                    Case Τύπος.integerType
                        Try
                            ' CInt rounds fractional numbers and throws on a database null. The
                            ' Catch makes the null case read as 0.
                            Dim val As Int32 = CInt(dr(Column))
                            Return val
                        Catch ex As System.Exception
                            Return 0
                        End Try

                    Case Τύπος.stringType
                        Try
                            ' CStr throws on a database null, so NULL reads as "" through the
                            ' Catch below.
                            Dim val As String = CStr(dr(Column))
                            Return val
                        Catch ex As System.Exception
                            Return ""
                        End Try
                    Case Τύπος.decimalType
                        Try
                            ' On failure this returns the Integer 0, not a Decimal. It still works
                            ' because every decimal getter converts the result with CType.
                            Dim val As Decimal = CDec(dr(Column))
                            Return val
                        Catch ex As System.Exception
                            Return 0
                        End Try
                    ' Reached only by a Τύπος value outside the six enum members, since each
                    ' member has its own Case.
                    Case Else
                        MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
                        Return Nothing

                End Select
            Else
                ' The column is absent from the loaded table, so each type returns its default
                ' silently. A column name that does not match the table therefore reads as the
                ' default without any warning.
                Select Case ΤυποςΔεδομενων
                    Case Τύπος.booleanType

                        Return False

                    Case Τύπος.dateType


                        Return Nothing

                    Case Τύπος.guidType


                        Return Nothing

                    Case Τύπος.integerType


                        Return 0

                    Case Τύπος.stringType


                        Return ""
                    Case Τύπος.decimalType


                        Return 0
                    Case Else
                        MsgBox(String.Format("Το πεδίο {0} είναι άγνωστο (τύπος {1}).", Column, ΤυποςΔεδομενων))
                        Return Nothing
                End Select

            End If
        Catch ex As Exception
            ' Handles failures outside the per-case Try blocks, mainly a Nothing dr or a row
            ' already marked deleted. The message is shown and Nothing is returned, which each
            ' getter maps to its default.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes Val into the named column of the current row, in memory only. Unlike the reader, it
    ''' has no Try, so a Nothing dr, a deleted row or a value whose boxed type does not match the
    ''' case throws to the property setter's caller. The only failure handled here is a missing
    ''' column, which shows a message and leaves the row unchanged.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(Column As String, Val As Object, ΤυποςΔεδομενων As Τύπος)
        If Me.dr.Table.Columns.Contains(Column) Then
            Select Case ΤυποςΔεδομενων
                Case Τύπος.booleanType
                    ' DirectCast requires Val to be a boxed Boolean already. The Boolean
                    ' properties guarantee this by passing their typed Value.
                    Me.dr(Column) = DirectCast(Val, Boolean)
                Case Τύπος.dateType
                    Me.dr(Column) = DirectCast(Val, DateTime)
                Case Τύπος.guidType
                    ' The Guid case uses CType rather than DirectCast. Both accept the boxed Guid
                    ' that the Guid setters pass.
                    Me.dr(Column) = CType(Val, System.Guid)
                Case Τύπος.integerType
                    ' Only a boxed Integer passes DirectCast here. Passing a Long or a Decimal
                    ' under integerType would throw.
                    Me.dr(Column) = DirectCast(Val, Integer)
                Case Τύπος.stringType
                    Me.dr(Column) = DirectCast(Val, String)
                Case Τύπος.decimalType
                    Me.dr(Column) = DirectCast(Val, Decimal)
            End Select
        Else
            ' Shown when the column is missing from the loaded table. No exception follows, so the
            ' caller's assignment silently has no effect on the row.
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If
    End Sub

    ''' <summary>
    ''' Starts an insert by making a new detached row the current row. Setters then fill it, and
    ''' ΝεαΕγγραφηΤελος must add it before Αποθηκευση can send it. The previously current row stays
    ''' in the table with any edits it has.
    ''' </summary>
    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            ' NewRow gives the table's columns and their defaults but does not add the row to
            ' Rows. Until ΝεαΕγγραφηΤελος runs, ΠληθοςΕγγραφων does not count the row and a save
            ' does not include it. It also works on an empty or fallback table, which is how a row
            ' is created after a lookup that found nothing.
            Me.dr = Me.ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Completes ΝεαΕγγραφηΕναρξη by adding the detached current row to the table in the Added
    ''' state. The row stays current, so further setter calls still change it before saving.
    ''' </summary>
    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ' Throws, and the method returns False, when dr already belongs to the table, as on a
            ' second call for the same row, or when dr is Nothing.
            Me.ds.Tables(0).Rows.Add(Me.dr)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends every pending change in the table, not just the current row: inserts for Added rows,
    ''' updates for Modified rows and deletes for Deleted rows, using the commands the builder
    ''' derives from the select. Returns True on success. When an error occurs, the message is shown
    ''' only if the flag is True, and the method returns False.
    ''' </summary>
    Public Function Αποθηκευση(Optional ΜεΜηνημαΣφαλματος As Boolean = False) As Boolean
        Try
            ' The connection is closed after each load, so Update opens and closes it for the save
            ' itself. By default Update stops at the first failing row. Rows sent before that
            ' failure stay written and accepted, while the failing row and those after it keep
            ' their pending state.
            da.Update(Me.ds)
            Return True
        Catch ex As Exception
            If ΜεΜηνημαΣφαλματος Then
                MsgBox(ex.ToString)
            End If
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Has no return type, so it returns an Object holding the count. Rows.Count includes rows
    ''' marked Deleted until a save removes them, and rows added by ΝεαΕγγραφηΤελος, but not a row
    ''' still detached after ΝεαΕγγραφηΕναρξη. For example, 5 loaded rows, one deleted and one
    ''' added, count 6 until Αποθηκευση succeeds, then 5.
    ''' </summary>
    Public Function ΠληθοςΕγγραφων()
        Try
            Return Me.ds.Tables(0).Rows.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Marks a loaded current row as Deleted; the database row is removed only when Αποθηκευση
    ''' succeeds. dr keeps pointing at the deleted row, so later property reads end in the reader's
    ''' outer Catch with a message and a default value, and property writes throw. Construct again
    ''' or call ΝεαΕγγραφηΕναρξη to get a usable current row.
    ''' </summary>
    Public Sub ΔιαγραφήΤρέχουσαςΕγγραφής()
        Try
            ' With dr Nothing this throws a NullReferenceException, which the Catch below shows in
            ' a message box.
            Me.dr.Delete()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

End Class
