Imports System.Data.SqlClient

''' <summary>
''' Wraps one result set from the table named in Πινακας. A constructor fills ds through da and
''' points dr at the first row. Each typed property then reads or writes one column of dr through
''' Φερε_ΤοΠεριεχόμενοΤουΠεδίου or Γραψε_ΣεΠεδιο. Nothing reaches the database until Αποθηκευση runs
''' the commands generated by builder. The expected order is: construct, optionally start and finish
''' a new row, set fields or mark a delete, save, then dispose.
''' </summary>
Public Class ParastClass
    Implements IDisposable

    ''' <summary>
    ''' Holds the full exception text from a failed load in Φερε_Dataset and stays empty when the
    ''' load succeeds. The load runs only inside a constructor, so callers check this right after
    ''' construction to tell a failed query from a query that returned no rows.
    ''' </summary>
    Public ΛαθοςΣτοΦορτωμαDataset As String = ""

    ''' <summary>
    ''' Filled once per instance by Φερε_Dataset. Tables(0) is the only table every other member
    ''' reads, and Αποθηκευση writes the same DataSet back.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' The current row that every property reads and writes. It is the first loaded row, the
    ''' detached row from ΝεαΕγγραφηΕναρξη, or Nothing when the query returned no rows.
    ''' </summary>
    Private dr As DataRow
    Private dt As DataTable
    ''' <summary>
    ''' One adapter serves both the SELECT in Φερε_Dataset and the Update in Αποθηκευση. Its
    ''' SelectCommand must stay in place because builder derives the write commands from it.
    ''' </summary>
    Private da As New SqlDataAdapter
    ''' <summary>
    ''' Replaced in Φερε_Dataset by a builder bound to da. Only that bound instance supplies the
    ''' INSERT, UPDATE and DELETE commands that da.Update needs.
    ''' </summary>
    Private builder As New SqlCommandBuilder
    ''' <summary>
    ''' Starts as an empty connection and is replaced in every constructor before any query runs.
    ''' The same connection object is reused by da for both loading and saving.
    ''' </summary>
    Private cn As New SqlConnection
    ''' <summary>
    ''' The table name is inserted unquoted into each SELECT. It must therefore be a name SQL Server
    ''' accepts as written.
    ''' </summary>
    Private Const Πινακας As String = "Παραστατικά"

    'IDisposable
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Runs the cleanup with disposing set to True. The class declares no finalizer, so the
        ' False path never does any work.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' After a load the connection is normally already closed, because Φερε_Dataset closes
            ' it and da.Update opens and closes its own. This check covers a connection left open
            ' by some other path.
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If

            If dt IsNot Nothing Then
                dt.Dispose()
                dt = Nothing
            End If

            ' After disposal da and ds are Nothing. Αποθηκευση then fails and shows a message,
            ' ΦερεΓεμάτοDataTable returns Nothing, and ΠληθοςΕγγραφων returns 0.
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
    'IDisposable

    Sub New(ByVal ConnectionString As String)
        ' Every constructor sets the connection before loading, because Φερε_Dataset binds the
        ' SELECT command to whatever cn holds at that moment.
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0}", Πινακας))
        ' Tables(0) exists even after a failed load, because the catch in Φερε_Dataset adds an
        ' empty table. With no rows dr is Nothing, so getters return defaults and setters throw
        ' until ΝεαΕγγραφηΕναρξη supplies a row.
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Loads the rows whose id matches id.ToString, with each single quote doubled so the value
    ''' stays inside the SQL literal. For example, O'X becomes 'O''X'. id must not be Nothing,
    ''' because ToString is called on it before anything is loaded.
    ''' </summary>
    Sub New(ByVal ConnectionString As String, ByVal id As Object)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where id ='{1}'", Πινακας, id.ToString.Replace("'", "''")))
        ' A matching id yields at most the rows that share that value. dr takes the first one, and
        ' an unknown id leaves dr as Nothing.
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Where is pasted verbatim after WHERE, so it must be a complete SQL condition with its own
    ''' quoting. A String argument binds to this overload rather than the Object one, so a bare id
    ''' string passed here becomes the whole condition.
    ''' </summary>
    Sub New(ByVal ConnectionString As String, ByVal Where As String)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where {1}", Πινακας, Where))
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs the given SELECT into a fresh DataSet and prepares da for later saving. On failure it
    ''' records the error and guarantees one empty table. The connection is closed on both paths.
    ''' </summary>
    Private Sub Φερε_Dataset(ByVal sq As String)
        Try
            ' A new DataSet is created before anything that can fail. The catch below can
            ' therefore always add a table to it.
            ds = New DataSet
            ' The SELECT is bound to cn as it is at this moment. builder later uses this command's
            ' column list to derive the write commands.
            da.SelectCommand = New SqlCommand(sq, cn)
            ' Binding the builder to da lets da.Update generate INSERT, UPDATE and DELETE commands
            ' from the SELECT. UPDATE and DELETE can only be generated when the result includes a
            ' primary key or unique column.
            builder = New SqlCommandBuilder(da)
            ' Opening explicitly means Fill leaves the connection open afterwards. That is why the
            ' second Try below closes it.
            cn.Open()
            ' Fill names the first result table "Table". This is the name da.Update(ds) looks for
            ' in Αποθηκευση.
            da.Fill(ds)
        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
            ' Adding an empty table keeps ds.Tables(0) valid, so the constructors' Rows.Count
            ' check and the other members run instead of failing on a missing table.
            If ds.Tables.Count = 0 Then ds.Tables.Add()
        End Try

        ' Closing sits in its own Try so it runs after both a successful and a failed load. Any
        ' error from Close is discarded.
        Try
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the live table, so rows changed or added through it are the same rows Αποθηκευση
    ''' sends to the database. After Dispose ds is Nothing and the catch returns Nothing.
    ''' </summary>
    Public Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            Return ds.Tables(0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#Region "Ορισμός Πεδίων"
    ''' <summary>
    ''' Selects the conversion used by the field reader and writer. Every property passes one of
    ''' these six members matching its own .NET type, so the Case Else branches below are reached
    ''' only by an undefined cast value.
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
    ''' Reads the key column that the id constructor filters on. A DBNull or missing column comes
    ''' back from the reader as Nothing, which the Guid return converts to the type's default value.
    ''' </summary>
    Public Property id() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("id", value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' The reader returns Object, and the Integer return converts it by late binding. A DBNull or
    ''' unreadable value arrives as 0.
    ''' </summary>
    Public Property Αριθμός() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("Αριθμός", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΣυναλλασσόμενοςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασσόμενοςGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΣυναλλασσόμενοςGUID", value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' A DBNull or unconvertible value makes the reader return Nothing, which the Date return turns
    ''' into Date.MinValue. Callers can compare against that value to spot an empty date.
    ''' </summary>
    Public Property ΗμερομηνίαΔημιουργίας() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΔημιουργίας", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΔημιουργίας", value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΗμερομηνίαΠαραστατικού() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΠαραστατικού", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΠαραστατικού", value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΗμερομηνίαΕναρξηςΑποστολής() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΕναρξηςΑποστολής", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΕναρξηςΑποστολής", value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΔιεύθυνσηΠαράδοσηςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔιεύθυνσηΠαράδοσηςGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΔιεύθυνσηΠαράδοσηςGUID", value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' A DBNull cell fails CStr in the reader and comes back as an empty string, so callers never
    ''' receive DBNull or Nothing here.
    ''' </summary>
    Public Property ΔιεύθυνσηΠαράδοσης() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔιεύθυνσηΠαράδοσης", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΔιεύθυνσηΠαράδοσης", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Παρατήρηση() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Παρατήρηση", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Παρατήρηση", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Παραστατικό() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Παραστατικό", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Παραστατικό", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΚωδικόςΠαραστατικούGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςΠαραστατικούGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΚωδικόςΠαραστατικούGUID", value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' A DBNull cell fails CBool in the reader and reads as False. Callers cannot tell an unset
    ''' flag from one stored as False.
    ''' </summary>
    Public Property Εκτυπωμένο() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Εκτυπωμένο", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Εκτυπωμένο", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Κλειδωμένο() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κλειδωμένο", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Κλειδωμένο", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Αριθμημένο() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμημένο", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Αριθμημένο", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΚατηγορίαΦΠΑGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚατηγορίαΦΠΑGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΚατηγορίαΦΠΑGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΤρόποςΠληρωμήςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤρόποςΠληρωμήςGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΤρόποςΠληρωμήςGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΣκοπόςΔιακίνησης() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣκοπόςΔιακίνησης", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΣκοπόςΔιακίνησης", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΗμερομηνίαΕξόφλησης() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΕξόφλησης", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΕξόφλησης", value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΣχετικήΕίσπραξηΠληρωμήΠαρGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΣεΕκκρεμότητα() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣεΕκκρεμότητα", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΣεΕκκρεμότητα", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠροσΜετασχ() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠροσΜετασχ", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠροσΜετασχ", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕίναιΑκυρωμένο() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕίναιΑκυρωμένο", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΕίναιΑκυρωμένο", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΑριθμόςΑκυρωτικού() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑριθμόςΑκυρωτικού", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΑριθμόςΑκυρωτικού", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΗμερομηνίαΑκυρωτικού() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΑκυρωτικού", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΑκυρωτικού", value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΑκυρωτικόΠαραστατικό() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑκυρωτικόΠαραστατικό", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΑκυρωτικόΠαραστατικό", value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' The reader returns CDec of the cell, or 0 for DBNull and a missing column. The Decimal
    ''' return converts that boxed 0 from Integer.
    ''' </summary>
    Public Property ΑξίαΚίνησηςΕιδών() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑξίαΚίνησηςΕιδών", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("ΑξίαΚίνησηςΕιδών", value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΑξίαΚίνησηςΧρηματ() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑξίαΚίνησηςΧρηματ", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("ΑξίαΚίνησηςΧρηματ", value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΑΠΧ_GUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΠΧ_GUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΑΠΧ_GUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΠωλητήςID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠωλητήςID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠωλητήςID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΩραΑποστολής() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΩραΑποστολής", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΩραΑποστολής", value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΑυτοκίνητοID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑυτοκίνητοID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΑυτοκίνητοID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕιδικόΚείμενο1() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδικόΚείμενο1", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΕιδικόΚείμενο1", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΕιδικόΚείμενο2() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδικόΚείμενο2", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΕιδικόΚείμενο2", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Αιτιολογία() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αιτιολογία", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Αιτιολογία", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΚαθαρήΑξία() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚαθαρήΑξία", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("ΚαθαρήΑξία", value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΑξίαΦΠΑ() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑξίαΦΠΑ", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("ΑξίαΦΠΑ", value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Κρατήσεις() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κρατήσεις", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("Κρατήσεις", value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Πληρωτέο() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πληρωτέο", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("Πληρωτέο", value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΚρατήσειςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚρατήσειςGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΚρατήσειςGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Flag1() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Flag1", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Flag1", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Συναλ1ΑποστολέαςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συναλ1ΑποστολέαςGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("Συναλ1ΑποστολέαςGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Συναλ2ΕντολέαςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συναλ2ΕντολέαςGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("Συναλ2ΕντολέαςGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Συναλ3ΠαραλήπτηςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συναλ3ΠαραλήπτηςGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("Συναλ3ΠαραλήπτηςGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Συναλ1ΑποστολέαςΧρέωση() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συναλ1ΑποστολέαςΧρέωση", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Συναλ1ΑποστολέαςΧρέωση", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Συναλ2ΕντολέαςΧρέωση() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συναλ2ΕντολέαςΧρέωση", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Συναλ2ΕντολέαςΧρέωση", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Συναλ3ΠαραλήπτηςΧρέωση() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συναλ3ΠαραλήπτηςΧρέωση", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Συναλ3ΠαραλήπτηςΧρέωση", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Flag2() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Flag2", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Flag2", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Αξία1() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αξία1", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("Αξία1", value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΣΝGuid() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣΝGuid", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΣΝGuid", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΑυτοκίνητοΣυναλλGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑυτοκίνητοΣυναλλGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΑυτοκίνητοΣυναλλGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Σχετικά() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Σχετικά", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Σχετικά", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΑριθμητήςΗμερολογίουGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑριθμητήςΗμερολογίουGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΑριθμητήςΗμερολογίουGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΑριθμόςΗμερολογίου() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑριθμόςΗμερολογίου", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΑριθμόςΗμερολογίου", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΠαραστατικόΗμερολογίου() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστατικόΗμερολογίου", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΠαραστατικόΗμερολογίου", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΗμερομηνίαΗμερολογίου() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΗμερολογίου", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΗμερολογίου", value, Τύπος.dateType)
        End Set
    End Property
    ''' <summary>
    ''' DataColumnCollection.Contains matches names without regard to case. This lowercase name
    ''' therefore still finds a column whose name differs from it only in letter case.
    ''' </summary>
    Public Property flag3() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("flag3", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("flag3", value, Τύπος.booleanType)
        End Set
    End Property
    ''' <summary>
    ''' Read and written like any other Guid column. Nothing in this class uses it when building or
    ''' running the update.
    ''' </summary>
    Public Property GuidForUpdate() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("GuidForUpdate", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("GuidForUpdate", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΣυντΧρεώσηςΣυναλ() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντΧρεώσηςΣυναλ", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΣυντΧρεώσηςΣυναλ", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΣυντΠίστωσηςΣυναλ() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντΠίστωσηςΣυναλ", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΣυντΠίστωσηςΣυναλ", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΣυνδεδεμένοΠαραστGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνδεδεμένοΠαραστGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΣυνδεδεμένοΠαραστGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Συναλ4ΤελικόςΑγοραστήςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συναλ4ΤελικόςΑγοραστήςGUID", Τύπος.guidType)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("Συναλ4ΤελικόςΑγοραστήςGUID", value, Τύπος.guidType)
        End Set
    End Property

    ''' <summary>
    ''' When the loaded table lacks this column, the getter returns an empty string and the setter
    ''' shows a message and leaves the row unchanged.
    ''' </summary>
    Public Property Κείμενο1() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο1", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο1", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο2() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο2", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο2", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο3() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο3", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο3", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο4() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο4", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Κείμενο4", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Ημερομηνία1() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία1", Τύπος.dateType)
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία1", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία2() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία2", Τύπος.dateType)
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία2", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία3() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία3", Τύπος.dateType)
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία3", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property Ημερομηνία4() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία4", Τύπος.dateType)
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("Ημερομηνία4", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property Αριθμός1() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός1", Τύπος.decimalType)
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός1", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός2() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός2", Τύπος.decimalType)
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός2", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός3() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός3", Τύπος.decimalType)
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός3", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property Αριθμός4() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός4", Τύπος.decimalType)
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός4", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΣυσκευασίαKόλα() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυσκευασίαKόλα", Τύπος.decimalType)
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("ΣυσκευασίαKόλα", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΣυσκευασίαΕίδος() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυσκευασίαΕίδος", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΣυσκευασίαΕίδος", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΣυσκευασίαΠεριεχόμενο() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυσκευασίαΠεριεχόμενο", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΣυσκευασίαΠεριεχόμενο", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΣυσκευασίαPicking() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυσκευασίαPicking", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΣυσκευασίαPicking", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΑΠΧ_GUID_Από() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΠΧ_GUID_Από", Τύπος.guidType)
        End Get
        Set(ByVal Value As Guid)
            Γραψε_ΣεΠεδιο("ΑΠΧ_GUID_Από", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΓΓΠΣΑριθμόςΦοροκάρτας() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΓΓΠΣΑριθμόςΦοροκάρτας", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΓΓΠΣΑριθμόςΦοροκάρτας", Value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' An integer column like Αριθμός. Missing or DBNull values read as 0 through the reader's
    ''' integer branch.
    ''' </summary>
    Public Property AA() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("AA", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("AA", Value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΑκυρωτικόGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑκυρωτικόGUID", Τύπος.guidType)
        End Get
        Set(ByVal Value As Guid)
            Γραψε_ΣεΠεδιο("ΑκυρωτικόGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property Παραλαβών() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Παραλαβών", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Παραλαβών", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property Εκδότης() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Εκδότης", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Εκδότης", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΑρΚυκλΣυναλλ() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑρΚυκλΣυναλλ", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("ΑρΚυκλΣυναλλ", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΣυνολικήΠοσότητα() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνολικήΠοσότητα", Τύπος.decimalType)
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("ΣυνολικήΠοσότητα", Value, Τύπος.decimalType)
        End Set
    End Property
    ''' <summary>
    ''' A plain column. This class never sets it during Αποθηκευση, so it changes only when a caller
    ''' assigns it.
    ''' </summary>
    Public Property LastUpdate() As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("LastUpdate", Τύπος.dateType)
        End Get
        Set(ByVal Value As Date)
            Γραψε_ΣεΠεδιο("LastUpdate", Value, Τύπος.dateType)
        End Set
    End Property
    Public Property ΕργουGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕργουGUID", Τύπος.guidType)
        End Get
        Set(ByVal Value As Guid)
            Γραψε_ΣεΠεδιο("ΕργουGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΤιμοκατάλογοςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμοκατάλογοςGUID", Τύπος.guidType)
        End Get
        Set(ByVal Value As Guid)
            Γραψε_ΣεΠεδιο("ΤιμοκατάλογοςGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property Πόντοι() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πόντοι", Τύπος.decimalType)
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("Πόντοι", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΧρΛογαριασμόςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρΛογαριασμόςGUID", Τύπος.guidType)
        End Get
        Set(ByVal Value As Guid)
            Γραψε_ΣεΠεδιο("ΧρΛογαριασμόςGUID", Value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΑνεξόφλητηΑξία() As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑνεξόφλητηΑξία", Τύπος.decimalType)
        End Get
        Set(ByVal Value As Decimal)
            Γραψε_ΣεΠεδιο("ΑνεξόφλητηΑξία", Value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΕργαζόμενοςGUID() As Guid
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕργαζόμενοςGUID", Τύπος.guidType)
        End Get
        Set(ByVal Value As Guid)
            Γραψε_ΣεΠεδιο("ΕργαζόμενοςGUID", Value, Τύπος.guidType)
        End Set
    End Property

    ''' <summary>
    ''' A string column read through CStr, so a DBNull value reads as an empty string.
    ''' </summary>
    Public Property eshop_id() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("eshop_id", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("eshop_id", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property eshop_status() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("eshop_status", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("eshop_status", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property eshopOrderId() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("eshopOrderId", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("eshopOrderId", Value, Τύπος.stringType)
        End Set
    End Property
    Public Property eshopStatus() As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("eshopStatus", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("eshopStatus", Value, Τύπος.stringType)
        End Set
    End Property

#End Region

#Region "Φέρε Περιεχόμενο Πεδίου"
    ''' <summary>
    ''' Reads one column of dr and converts it by the requested type. A column absent from the
    ''' loaded table yields that type's default. A conversion failure inside a branch also yields
    ''' the default, and any other failure shows a message and returns Nothing. The function has no
    ''' As clause, so it returns Object, and each property narrows the result implicitly.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(ByVal Column As String, ByVal ΤυποςΔεδομενων As Τύπος)
        Try
            ' The presence check lets the class work against a table lacking some of these
            ' columns. If dr is Nothing this line throws, and the outer catch turns that into a
            ' message and Nothing.
            If dr.Table.Columns.Contains(Column) = True Then

                Select Case ΤυποςΔεδομενων
                    Case Τύπος.booleanType
                        Try
                            ' CBool of DBNull throws, so a null flag lands in the catch and
                            ' returns False. Reading a row marked Deleted also throws and returns
                            ' the default.
                            Dim ΤιμήΕπιστροφής As Boolean = CBool(dr(Column))
                            Return ΤιμήΕπιστροφής
                        Catch ex As Exception
                            Return False
                        End Try
                    Case Τύπος.dateType
                        Try
                            ' CDate of DBNull throws, and the catch returns Nothing, which the
                            ' Date property turns into Date.MinValue.
                            Dim ΤιμήΕπιστροφής As Date = CDate(dr(Column))
                            Return ΤιμήΕπιστροφής
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.guidType
                        Try
                            ' A DBNull cell turns into an empty string here and takes the Else
                            ' branch. The property then converts Nothing instead of a DBNull value
                            ' that a Guid cannot hold.
                            If dr(Column).ToString <> "" Then
                                Return dr(Column)
                            Else
                                Return Nothing
                            End If
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.integerType
                        Try
                            ' CInt rounds a fractional value to the nearest even integer. A stored
                            ' 2.5 reads as 2 and a stored 3.5 reads as 4. DBNull throws and
                            ' returns 0.
                            Dim ΤιμήΕπιστροφής As Integer = CInt(dr(Column))
                            Return ΤιμήΕπιστροφής
                        Catch ex As Exception
                            Return 0
                        End Try
                    Case Τύπος.stringType
                        Try
                            ' CStr of DBNull throws, so a null text column reads as an empty
                            ' string rather than Nothing.
                            Dim ΤιμήΕπιστροφής As String = CStr(dr(Column))
                            Return ΤιμήΕπιστροφής
                        Catch ex As Exception
                            Return ""
                        End Try
                    Case Τύπος.decimalType
                        Try
                            ' CDec keeps the value's scale. DBNull and non-numeric text fail and
                            ' return 0, which the Decimal property converts.
                            Dim ΤιμήΕπιστροφής As Decimal = CDec(dr(Column))
                            Return ΤιμήΕπιστροφής
                        Catch ex As Exception
                            Return 0
                        End Try
                    Case Else
                        ' Reached only by a Τύπος value outside the six members. The dialog shows
                        ' the column name and the numeric type code.
                        MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
                        Return Nothing
                End Select
            Else
                ' Same defaults as the conversion failures above, so a missing column and a DBNull
                ' cell look alike to callers.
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
            ' Chiefly catches dr being Nothing, which happens when the query found no rows and no
            ' new row was started. The message appears on every property read until a row exists.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function
#End Region

#Region "Γράψε Περιεχόμενο στο Πεδίο"
    ''' <summary>
    ''' Writes a value into dr after unboxing it as the stated type. There is no Try here, so a
    ''' Nothing dr or a mismatched type throws straight to the property setter's caller.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(ByVal Column As String, ByVal Val As Object, ByVal ΤυποςΔεδομενων As Τύπος)
        ' Same case-insensitive column check as the reader. An absent column skips the write
        ' instead of failing.
        If dr.Table.Columns.Contains(Column) = True Then

            Select Case ΤυποςΔεδομενων
                Case Τύπος.booleanType
                    ' DirectCast unboxes only the exact boxed type. This works because each setter
                    ' passes its own typed value together with the matching Τύπος member.
                    dr(Column) = DirectCast(Val, Boolean)
                Case Τύπος.dateType
                    dr(Column) = DirectCast(Val, Date)
                Case Τύπος.guidType
                    dr(Column) = DirectCast(Val, Guid)
                Case Τύπος.integerType
                    dr(Column) = DirectCast(Val, Integer)
                Case Τύπος.stringType
                    dr(Column) = DirectCast(Val, String)
                Case Τύπος.decimalType
                    dr(Column) = DirectCast(Val, Decimal)
            End Select

        Else
            ' The value is dropped and the row stays unchanged. The caller gets no return value
            ' that shows the write was skipped.
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If
    End Sub
#End Region

#Region "Εισαγωγή ΝΕΑΣ Εγγραφής"
    ''' <summary>
    ''' Starts an insert by making dr a detached row with the table's columns. Property setters then
    ''' fill it, ΝεαΕγγραφηΤελος attaches it, and Αποθηκευση writes it. The previously current row
    ''' is no longer reachable through the properties.
    ''' </summary>
    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            ' NewRow does not add the row to the table. Rows.Count and ΦερεΓεμάτοDataTable do not
            ' show it until ΝεαΕγγραφηΤελος runs.
            dr = ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Attaches the row started by ΝεαΕγγραφηΕναρξη and returns True. It returns False when the add
    ''' fails, for example when the row is already in the table, dr is Nothing, or a table
    ''' constraint rejects it.
    ''' </summary>
    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ' The added row gets the Added state, which da.Update turns into an INSERT. dr stays
            ' pointed at it, so later setters keep editing the same pending row.
            ds.Tables(0).Rows.Add(dr)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "Αποθήκευση"
    ''' <summary>
    ''' Sends every pending change in ds to the database: Added rows become INSERTs, Modified rows
    ''' UPDATEs and Deleted rows DELETEs. It returns True on success, and on failure shows the error
    ''' and returns False.
    ''' </summary>
    Public Function Αποθηκευση() As Boolean
        Try
            ' Update(ds) looks for the table named "Table", the name Fill gave it. The adapter
            ' opens and closes cn itself, because cn is closed at this point.
            da.Update(ds)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function
#End Region

#Region "Πλήθος Εγγραφών"
    ''' <summary>
    ''' No As clause, so the count comes back as Object. It counts rows in the table, including rows
    ''' marked Deleted until a successful save, but not a new row before ΝεαΕγγραφηΤελος.
    ''' </summary>
    Public Function ΠληθοςΕγγραφων()
        Try
            ' After Dispose ds is Nothing, so this throws and the catch returns 0.
            Return ds.Tables(0).Rows.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region

#Region "Διαγραφή Τρέχουσας Εγγραφής"
    ''' <summary>
    ''' Marks the current row for deletion. The database row is removed only when Αποθηκευση runs.
    ''' </summary>
    Public Sub ΔιαγραφήΤρέχουσαςΕγγραφής()
        Try
            ' A row loaded from the database becomes Deleted and stays in the table until saved,
            ' and its fields then read back as defaults. A row added with ΝεαΕγγραφηΤελος and not
            ' yet saved is removed from the table at once.
            dr.Delete()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

End Class
