Imports System.Data.SqlClient
Imports System.Data
Imports FensaRo.SystemClass

Public Class SynalClass
    Implements IDisposable
    ''' <summary>
    ''' Holds the full text of the exception (message and stack trace) when the load in Φερε_Dataset
    ''' fails, and stays empty after a successful load. The constructors do not throw on a query or
    ''' connection error, so callers must check this field after construction to tell a failed load
    ''' from a query that matched no rows.
    ''' </summary>
    Public ΛαθοςΣτοΦορτωμαDataset As String = ""


    ''' <summary>
    ''' The DataSet filled by Φερε_Dataset. After construction its first table always exists,
    ''' because the load path adds an empty table when Fill fails. Every row-level method reads it
    ''' through Tables(0).
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' The current row that every property reads and writes. It is the first loaded row, or Nothing
    ''' when the result is empty. ΝεαΕγγραφηΕναρξη replaces it with a new detached row. While it is
    ''' Nothing, getters fall back to defaults and setters throw.
    ''' </summary>
    Private dr As DataRow
    Private dt As DataTable
    ''' <summary>
    ''' The adapter does both the load (Fill) and the save (Update). Its SelectCommand is replaced
    ''' on each load, and the builder created alongside it supplies the write commands that Update
    ''' needs.
    ''' </summary>
    Private da As New SqlDataAdapter
    ''' <summary>
    ''' The initial instance is replaced in Φερε_Dataset by one bound to da. Only that bound builder
    ''' lets da.Update generate INSERT and UPDATE statements for rows changed through this class.
    ''' </summary>
    Private builder As New SqlCommandBuilder
    ''' <summary>
    ''' The initial empty connection is replaced in every constructor before any query runs, so each
    ''' instance talks to the database named by its own connection string.
    ''' </summary>
    Private cn As New SqlConnection
    ''' <summary>
    ''' The single table all three constructors query. The builder derives its write commands from a
    ''' SELECT on this one table, so the saves in Αποθηκευση also target it.
    ''' </summary>
    Const Πινακας As String = "Συναλλασσόμενοι"
    ''' <summary>
    ''' The usual public half of the dispose pattern: it releases the managed objects and then tells
    ''' the garbage collector that no finalization is needed for this instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' With disposing False nothing is released. A second call finds dt, da and ds already set to
    ''' Nothing and only repeats the connection-state check. After disposal, Αποθηκευση fails inside
    ''' its Try because da is Nothing, shows a message and returns False.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Release managed resources.
            If cn.State = ConnectionState.Open Then cn.Close()
            If dt IsNot Nothing Then
                dt.Dispose()
                dt = Nothing
            End If
            If da IsNot Nothing Then
                da.Dispose()
                da = Nothing
            End If
            If ds IsNot Nothing Then
                ds.Dispose()
                ds = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads every row of the table with no filter and makes the first returned row current. There
    ''' is no ORDER BY, so which row counts as first is up to the server.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String)

        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0}", Πινακας))
        ' Tables(0) always exists here, even after a failed load, because Φερε_Dataset adds an
        ' empty table in that case. A failed load therefore ends with dr = Nothing rather than an
        ' exception.
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Loads at most the rows whose id equals the given value and makes the first of them current.
    ''' A Nothing id throws a NullReferenceException at id.ToString before any query runs; this is
    ''' the one way these constructors can throw on bad input.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String, ByVal id As Object)

        ' The value travels as a text parameter built from id.ToString, not as a Guid. The
        ' comparison with the id column therefore depends on the server converting that text.
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where id = @id", Πινακας), id.ToString)
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Places the Where text verbatim after the keyword where. For example, Where = "Ανενεργός = 0"
    ''' produces "Select * from Συναλλασσόμενοι where Ανενεργός = 0". The text must be a complete
    ''' SQL condition over this table's columns, with any literals already quoted. A syntax error
    ''' surfaces only in ΛαθοςΣτοΦορτωμαδataset, and the instance then has no current row.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String, ByVal Where As String)

        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where {1}", Πινακας, Where))
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If

    End Sub
    Private Sub Φερε_Dataset(ByVal sq As String, Optional ByVal idValue As String = Nothing)
        Try
            ' A new DataSet is created before anything that can fail, so the catch block below
            ' always has a non-null ds to patch.
            ds = New DataSet
            da.SelectCommand = New System.Data.SqlClient.SqlCommand(sq, cn)
            ' Only the id constructor passes idValue. The other two SQL texts contain no @id, so
            ' adding the parameter there would be pointless.
            If idValue IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@id", idValue)
            ' Binding the builder to da is what later lets da.Update(ds) produce INSERT and UPDATE
            ' commands from this single-table SELECT. The builder needs that SELECT to return a
            ' primary-key or unique column in order to build the row-matching part of those
            ' commands.
            builder = New SqlCommandBuilder(da)
            ' Because the connection is opened explicitly, Fill leaves it open when it finishes,
            ' which is why the second Try block below closes it.
            cn.Open()
            da.Fill(ds)
        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
            ' Guarantees that Tables(0) exists for the constructors' Rows.Count check and for
            ' ΦερεΓεμάτοDataTable. The added table has no columns and no rows.
            If ds.Tables.Count = 0 Then ds.Tables.Add()
        End Try
        ' Runs whether or not the load succeeded. If Open itself failed, the state is not Open and
        ' nothing happens. Errors from Close are discarded so that they cannot replace the
        ' recorded load error.
        Try
            If cn.State = Data.ConnectionState.Open Then cn.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the same DataTable object the class edits, not a copy. Rows changed through it are
    ''' saved by Αποθηκευση just like changes made through the properties. After Dispose, ds is
    ''' Nothing and this returns Nothing.
    ''' </summary>
    Public Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            Return ds.Tables(0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#Region "Βασικές Ιδιότητες"
    ''' <summary>
    ''' Selects which conversion the two private helpers apply to a cell. If one of these members
    ''' ends up in a helper's message text, String.Format shows it by name (for example guidType),
    ''' not by number.
    ''' </summary>
    Public Enum Τύπος
        integerType = 0
        stringType = 1
        booleanType = 2
        guidType = 3
        dateType = 4
        decimalType = 5
    End Enum
    ''' <summary>
    ''' Returns an empty Guid (New Guid) both when the column is missing and when the cell is
    ''' DBNull. A DataTable row created by ΝεαΕγγραφηΕναρξη starts with DBNull here unless this
    ''' setter is called, so until then its id reads as New Guid.
    ''' </summary>
    Public Property id() As System.Guid
        Get
            Dim a As Object
            ' For guidType, the helper returns Nothing for a DBNull cell, because DBNull's
            ' ToString is empty. The check on the next line turns that Nothing into New Guid
            ' rather than letting CType fail.
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("id", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' For string columns, CStr on a DBNull cell throws inside the helper, which returns ""
    ''' instead. A NULL city therefore reads as an empty string, not Nothing. The exception is when
    ''' the helper's outer catch fires, for example with no current row: then CStr(Nothing) yields
    ''' Nothing.
    ''' </summary>
    Public Property Πόλη() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πόλη", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πόλη", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Same Guid handling as id: a missing column or NULL cell reads as New Guid, so callers cannot
    ''' tell "no category set" from an explicitly empty Guid.
    ''' </summary>
    Public Property ΚατηγορίαΦΠΑGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚατηγορίαΦΠΑGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΚατηγορίαΦΠΑGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property ΑΦΜ() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΦΜ", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΑΦΜ", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΤΚ() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤΚ", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΤΚ", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κωδικός() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κωδικός", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κωδικός", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' For booleanType, a DBNull cell makes CBool throw inside the helper, which returns False. A
    ''' bit column holding 1 reads True. A NULL flag therefore reads the same as an explicit False.
    ''' </summary>
    Public Property Ανενεργός() As Boolean
        Get
            Return CBool(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ανενεργός", SynalClass.Τύπος.booleanType))
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("Ανενεργός", CBool(Value), SynalClass.Τύπος.booleanType)
        End Set
    End Property
    Public Property ΔΟΥGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔΟΥGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΔΟΥGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property Επωνυμία() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Επωνυμία", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Επωνυμία", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΚατηγορίαGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚατηγορίαGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΚατηγορίαGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property WebSite() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("WebSite", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("WebSite", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Τηλέφωνα() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Τηλέφωνα", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Τηλέφωνα", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Τηλέφωνο() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Τηλέφωνο", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Τηλέφωνο", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΕναλΚωδικός() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕναλΚωδικός", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΕναλΚωδικός", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Fax", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Fax", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Διεύθυνση() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Διεύθυνση", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Διεύθυνση", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Σχόλια() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Σχόλια", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Σχόλια", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΤρόποςΠληρωμήςGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤρόποςΠληρωμήςGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΤρόποςΠληρωμήςGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property Επάγγελμα() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Επάγγελμα", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Επάγγελμα", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΔΟΥ() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔΟΥ", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΔΟΥ", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' For decimalType, a NULL or non-numeric cell yields a boxed Integer 0 from the helper, and
    ''' CDec here turns it into 0D. A cell holding 12.50 comes back as 12.5D.
    ''' </summary>
    Public Property Υπόλοιπο() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Υπόλοιπο", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Υπόλοιπο", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property ΠωλητήςID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠωλητήςID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΠωλητήςID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property Ποσοστό() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ποσοστό", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Ποσοστό", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property ΛογαριασμόςΓενΛογΩςΠελάτης() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΛογαριασμόςΓενΛογΩςΠελάτης", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΛογαριασμόςΓενΛογΩςΠελάτης", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΛογαριασμόςΓενΛογΩςΠρομηθευτής() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΛογαριασμόςΓενΛογΩςΠρομηθευτής", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΛογαριασμόςΓενΛογΩςΠρομηθευτής", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' For dateType, a NULL cell makes CDate throw inside the helper, which returns Nothing.
    ''' CDate(Nothing) here then yields Date.MinValue, so callers see that value for an unset date,
    ''' not an exception.
    ''' </summary>
    Public Property ΗμερομηνίαΜεταβολής() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΜεταβολής", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΜεταβολής", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property ΤιμοκατάλογοςΠωλGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμοκατάλογοςΠωλGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΤιμοκατάλογοςΠωλGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property ΤιμοκατάλογοςΑγοGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμοκατάλογοςΑγοGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΤιμοκατάλογοςΑγοGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property ΕξαιρείταιΚΕΠΥΟ() As Boolean
        Get
            Return CBool(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕξαιρείταιΚΕΠΥΟ", SynalClass.Τύπος.booleanType))
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("ΕξαιρείταιΚΕΠΥΟ", CBool(Value), SynalClass.Τύπος.booleanType)
        End Set
    End Property
    Public Property ΚινητόΤηλ() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚινητόΤηλ", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΚινητόΤηλ", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Despite the name, this column is read and written as a Guid, with the same New Guid fallback
    ''' for NULL or missing values as the other Guid properties.
    ''' </summary>
    Public Property Ομάδα1() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ομάδα1", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("Ομάδα1", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property Νομός() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Νομός", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Νομός", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property email() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("email", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("email", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΕιδικόςΤιμοκατάλογος() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδικόςΤιμοκατάλογος", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΕιδικόςΤιμοκατάλογος", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property ΟριοΠίστωσης() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΟριοΠίστωσης", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("ΟριοΠίστωσης", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' For integerType, CInt on a fractional cell rounds to even: 2.5 becomes 2 and 3.5 becomes 4.
    ''' A NULL or non-numeric cell yields 0.
    ''' </summary>
    Public Property ΕλεγχοςΠλαφόν() As Integer
        Get
            Return CInt(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕλεγχοςΠλαφόν", SynalClass.Τύπος.integerType))
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΕλεγχοςΠλαφόν", CInt(Value), SynalClass.Τύπος.integerType)
        End Set
    End Property
    Public Property ΣτοιχείαΤραπεζών() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣτοιχείαΤραπεζών", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΣτοιχείαΤραπεζών", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Αριθμός1() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός1", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός1", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός2() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός2", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός2", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός3() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός3", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός3", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός4() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός4", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός4", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός5() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός5", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός5", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Κείμενο1() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο1", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο1", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο2() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο2", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο2", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο3() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο3", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο3", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο4() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο4", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο4", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο5() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο5", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο5", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας1() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας1", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας1", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας2() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας2", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας2", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας3() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας3", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας3", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας4() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας4", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας4", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας5() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας5", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας5", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' The Ημερομηνία1 to Ημερομηνία10 properties share the dateType path, so each returns
    ''' Date.MinValue for a NULL or missing column.
    ''' </summary>
    Public Property Ημερομηνία1() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία1", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία1", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία2() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία2", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία2", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία3() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία3", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία3", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία4() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία4", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία4", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία5() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία5", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία5", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Αριθμός6() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός6", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός6", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός7() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός7", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός7", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός8() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός8", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός8", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός9() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός9", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός9", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός10() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός10", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός10", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' Κείμενο6 through Κείμενο10 follow the same stringType path as Κείμενο1 to Κείμενο5: NULL
    ''' reads as "" and the setter writes the given string as is.
    ''' </summary>
    Public Property Κείμενο6() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο6", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο6", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο7() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο7", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο7", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο8() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο8", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο8", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο9() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο9", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο9", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο10() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο10", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο10", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας6() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας6", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας6", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας7() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας7", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας7", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας8() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας8", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας8", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας9() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας9", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας9", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Πίνακας10() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πίνακας10", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Πίνακας10", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property Ημερομηνία6() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία6", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία6", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία7() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία7", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία7", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία8() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία8", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία8", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία9() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία9", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία9", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία10() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία10", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία10", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property ΚεντρικόGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚεντρικόGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΚεντρικόGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property ΗμερομηνίαΑνοίγματος() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΑνοίγματος", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΑνοίγματος", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property ΓΓΠΣΑριθμόςΦοροκάρτας() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΓΓΠΣΑριθμόςΦοροκάρτας", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΓΓΠΣΑριθμόςΦοροκάρτας", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΚλειδίΕπικοινωνίαςGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚλειδίΕπικοινωνίαςGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΚλειδίΕπικοινωνίαςGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property Χώρα() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Χώρα", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Χώρα", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Read through integerType even though the name suggests a flag, so any non-zero stored value
    ''' comes back as that number, not as True.
    ''' </summary>
    Public Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις() As Integer
        Get
            Return CInt(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", SynalClass.Τύπος.integerType))
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", CInt(Value), SynalClass.Τύπος.integerType)
        End Set
    End Property
    Public Property ΣυναλλΟμάδαGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλΟμάδαGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΣυναλλΟμάδαGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property ΣυναλλΚατηγορίαGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλΚατηγορίαGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΣυναλλΚατηγορίαGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property ΣυναλλΥποκατηγορίαGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλΥποκατηγορίαGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΣυναλλΥποκατηγορίαGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' Writing this property only changes the in-memory row. Nothing in the class sets it
    ''' automatically when saving, so its value reaches the database only if a caller assigns it
    ''' before Αποθηκευση.
    ''' </summary>
    Public Property LastUpdate() As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("LastUpdate", SynalClass.Τύπος.dateType))
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("LastUpdate", CDate(Value), SynalClass.Τύπος.dateType)
        End Set
    End Property
    Public Property Αριθμός11() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός11", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός11", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός12() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός12", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός12", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός13() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός13", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός13", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός14() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός14", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός14", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός15() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός15", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός15", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός16() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός16", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός16", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός17() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός17", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός17", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός18() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός18", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός18", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός19() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός19", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός19", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' The later boolean properties behave the same way: a missing column or NULL cell gives False,
    ''' and writes go through DirectCast to Boolean, which always succeeds here because the setter
    ''' passes a Boolean.
    ''' </summary>
    Public Property ΕχειΚάρταΜέλους() As Boolean
        Get
            Return CBool(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕχειΚάρταΜέλους", SynalClass.Τύπος.booleanType))
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("ΕχειΚάρταΜέλους", CBool(Value), SynalClass.Τύπος.booleanType)
        End Set
    End Property
    Public Property ΚωδικόςSearchAny() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςSearchAny", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΚωδικόςSearchAny", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΕπωνυμίαSearchAny() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕπωνυμίαSearchAny", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΕπωνυμίαSearchAny", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΜόνοΓιαΔιακίνησηΕιδών() As Boolean
        Get
            Return CBool(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜόνοΓιαΔιακίνησηΕιδών", SynalClass.Τύπος.booleanType))
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("ΜόνοΓιαΔιακίνησηΕιδών", CBool(Value), SynalClass.Τύπος.booleanType)
        End Set
    End Property
    Public Property ΜόνοΤαΕίδηΤουΤιμοκαταλόγου() As Boolean
        Get
            Return CBool(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", SynalClass.Τύπος.booleanType))
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", CBool(Value), SynalClass.Τύπος.booleanType)
        End Set
    End Property
    Public Property Υπεύθυνος() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Υπεύθυνος", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Υπεύθυνος", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    Public Property ΕίδηΦασόνΕπικGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕίδηΦασόνΕπικGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΕίδηΦασόνΕπικGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    Public Property ΛογιστικήΟμάδαGUID() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΛογιστικήΟμάδαGUID", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΛογιστικήΟμάδαGUID", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' The column name passed to the helpers must match a column in the loaded result exactly as
    ''' written, including the accented first letter. Otherwise the getter silently returns False
    ''' and the setter shows a message instead of writing.
    ''' </summary>
    Public Property Ίδιώτης() As Boolean
        Get
            Return CBool(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ίδιώτης", SynalClass.Τύπος.booleanType))
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("Ίδιώτης", CBool(Value), SynalClass.Τύπος.booleanType)
        End Set
    End Property
    Public Property ΌριοΠόντων() As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΌριοΠόντων", SynalClass.Τύπος.decimalType))
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("ΌριοΠόντων", CDec(Value), SynalClass.Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' Integer read and write like ΕλεγχοςΠλαφόν. On a new row it reads 0 until set, because the
    ''' DBNull cell fails CInt and falls back to 0.
    ''' </summary>
    Public Property ΑΑ() As Integer
        Get
            Return CInt(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΑ", SynalClass.Τύπος.integerType))
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑΑ", CInt(Value), SynalClass.Τύπος.integerType)
        End Set
    End Property
    Public Property ΜήνυμαΤιμολογίου() As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήνυμαΤιμολογίου", SynalClass.Τύπος.stringType))
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΜήνυμαΤιμολογίου", CStr(Value), SynalClass.Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' The last of the Guid properties, with the same New Guid fallback. A write to a column the
    ''' result does not contain is reported by message box and otherwise ignored.
    ''' </summary>
    Public Property ΑΠΧGUID_Προτεινόμενο() As System.Guid
        Get
            Dim a As Object
            a = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΠΧGUID_Προτεινόμενο", SynalClass.Τύπος.guidType)
            If a Is Nothing Then Return New System.Guid
            Return CType(a, Guid)
        End Get
        Set(ByVal Value As System.Guid)
            Γραψε_ΣεΠεδιο("ΑΠΧGUID_Προτεινόμενο", CType(Value, Guid), SynalClass.Τύπος.guidType)
        End Set
    End Property
#End Region
#Region "Πληθος"
    ''' <summary>
    ''' Replaces the current row with a new detached row that has the table's columns, so the
    ''' following property writes fill that row instead of the loaded one. The previously current
    ''' row stays in the table and keeps any edits already made to it.
    ''' </summary>
    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            ' If ds has no usable table, for example after Dispose, the message box appears and dr
            ' keeps its previous row, so later writes go to that row.
            dr = ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Must follow ΝεαΕγγραφηΕναρξη and the property writes. It attaches the detached row to the
    ''' table so Αποθηκευση will insert it. Calling it twice for the same row fails on the second
    ''' call and returns False instead of throwing.
    ''' </summary>
    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ds.Tables(0).Rows.Add(dr)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sends every pending change in the loaded table to the server: inserts for rows added through
    ''' ΝεαΕγγραφηΤελος and updates for edited loaded rows, using the commands the builder derived.
    ''' The adapter opens and closes the connection itself. Any failure, such as a missing key
    ''' column or a database constraint, is shown in a message box and reported as False.
    ''' </summary>
    Public Function Αποθηκευση() As Boolean
        Try
            da.Update(ds)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Counts the rows currently held in memory, including new rows added but not yet saved. The
    ''' count is boxed in an Object, and 0 is returned if ds is unusable.
    ''' </summary>
    Public Function ΠληθοςΕγγραφων() As Object
        Try
            Return ds.Tables(0).Rows.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region
#Region "Private_Base_Function"
    ''' <summary>
    ''' Central reader for all property getters. If the current row has the column, it converts the
    ''' cell according to the requested type and swallows conversion errors by returning a
    ''' type-specific default. If the column is absent, it returns the same defaults without
    ''' converting anything. The getters apply a final CStr, CDec and similar conversion to whatever
    ''' comes back.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(ByVal Column As String, ByVal ΤυποςΔεδομενων As SynalClass.Τύπος) As Object
        Try
            ' When dr is Nothing (failed load, empty result, or no current row), this line throws
            ' and control jumps to the outer catch. The user then sees a message on every property
            ' read, and the getter receives Nothing.
            If dr.Table.Columns.Contains(Column) Then
                Select Case ΤυποςΔεδομενων
                    Case Is = SynalClass.Τύπος.booleanType
                        '-----------------------------------------------
                        Try
                            Return CBool(dr.Item(Column))
                        Catch ex As Exception
                            Return False
                        End Try
                    Case Is = SynalClass.Τύπος.dateType
                        '-----------------------------------------------
                        Try
                            Return CDate(dr.Item(Column))
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    Case Is = SynalClass.Τύπος.guidType
                        '-----------------------------------------------
                        Try
                            ' A DBNull cell's ToString is empty, so NULL becomes Nothing here. A
                            ' non-null value is returned uncast, and the Guid property's CType
                            ' performs the conversion.
                            If dr.Item(Column).ToString <> "" Then
                                Return dr.Item(Column)
                            Else
                                Return Nothing
                            End If
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    Case Is = SynalClass.Τύπος.integerType
                        '-----------------------------------------------
                        Try
                            Return CInt(dr.Item(Column))
                        Catch ex As Exception
                            Return 0
                        End Try
                    Case Is = SynalClass.Τύπος.stringType
                        '-----------------------------------------------
                        Try
                            Return CStr(dr.Item(Column))
                        Catch ex As Exception
                            Return ""
                        End Try
                    Case Is = SynalClass.Τύπος.decimalType
                        '-----------------------------------------------
                        Try
                            Return CDec(dr.Item(Column))
                        Catch ex As Exception
                            Return 0
                        End Try
                    ' Unreachable with the six defined members. It only fires if an integer
                    ' outside the enum is cast to Τύπος.
                    Case Else
                        MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
                        Return Nothing
                End Select
            End If
            ' Reached only when the column is missing from the loaded table. The defaults mirror
            ' the conversion-failure values above, so a missing column and a NULL cell look the
            ' same to callers.
            Select Case ΤυποςΔεδομενων
                Case Is = SynalClass.Τύπος.booleanType
                    '-----------------------------------------------
                    Return False
                Case Is = SynalClass.Τύπος.dateType
                    '-----------------------------------------------
                    Return Nothing
                Case Is = SynalClass.Τύπος.guidType
                    '-----------------------------------------------
                    Return Nothing
                Case Is = SynalClass.Τύπος.integerType
                    '-----------------------------------------------
                    Return 0
                Case Is = SynalClass.Τύπος.stringType
                    '-----------------------------------------------
                    Return ""
                Case Is = SynalClass.Τύπος.decimalType
                    '-----------------------------------------------
                    Return 0
                ' As above, only a value outside the enum reaches this branch, and the message
                ' names the column and the number.
                Case Else
                    MsgBox(String.Format("Το πεδίο {0} είναι άγνωστο (τύπος {1}).", Column, ΤυποςΔεδομενων))
                    Return Nothing
            End Select
        Catch ex As Exception
            ' Shows the message on every failing read, so a form that binds many properties on an
            ' instance with no current row raises one message box per property.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Central writer for all property setters. It stores the value into the current row's column
    ''' only if that column exists. DirectCast requires the boxed value to be exactly the requested
    ''' type, which the setters satisfy by passing their already-typed Value. The change stays in
    ''' memory until Αποθηκευση.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(ByVal Column As String, ByVal Val As Object, ByVal ΤυποςΔεδομενων As SynalClass.Τύπος)
        ' Unlike the reader, this has no Try, so writing while dr is Nothing throws a
        ' NullReferenceException to the caller.
        If dr.Table.Columns.Contains(Column) Then
            ' There is no Case Else, so a Τύπος outside the six members leaves the row unchanged
            ' without any message.
            Select Case ΤυποςΔεδομενων
                Case Is = SynalClass.Τύπος.booleanType
                    '-----------------------------------------------
                    dr.Item(Column) = DirectCast(Val, Boolean)
                Case Is = SynalClass.Τύπος.dateType
                    '-----------------------------------------------
                    dr.Item(Column) = DirectCast(Val, Date)
                Case Is = SynalClass.Τύπος.guidType
                    '-----------------------------------------------
                    dr.Item(Column) = DirectCast(Val, Guid)
                Case Is = SynalClass.Τύπος.integerType
                    '-----------------------------------------------
                    dr.Item(Column) = DirectCast(Val, Integer)
                Case Is = SynalClass.Τύπος.stringType
                    '-----------------------------------------------
                    dr.Item(Column) = DirectCast(Val, String)
                Case Is = SynalClass.Τύπος.decimalType
                    '-----------------------------------------------
                    dr.Item(Column) = DirectCast(Val, Decimal)
            End Select
        Else
            ' The message reports the column name and the requested type. The value is not stored
            ' anywhere, so the write is lost.
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If
    End Sub
#End Region

End Class
