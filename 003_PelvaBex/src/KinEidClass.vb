''' <summary>
''' Wraps the rows of the ΚινήσειςΕιδών table in an in-memory DataSet and exposes the current row's
''' columns as typed properties. A constructor builds the connection and fills ds through
''' Φερε_Dataset with all rows, the row with a given id, or a caller-supplied where clause, then
''' points dr at the first row returned. Every property getter and setter goes through
''' Φερε_ΤοΠεριεχόμενοΤουΠεδίου and Γραψε_ΣεΠεδιο, which convert according to a Τύπος value and only
''' touch dr in memory. Adding a row takes ΝεαΕγγραφηΕναρξη, then the setters, then ΝεαΕγγραφηΤελος.
''' Nothing reaches the database until Αποθηκευση pushes every pending insert, edit and delete
''' through the adapter.
''' </summary>
Public Class KinEidClass
    Implements IDisposable


    ''' <summary>
    ''' Receives the full exception text when loading fails and otherwise stays empty. A failed
    ''' query does not throw out of the constructor, so this text and dr being Nothing are the only
    ''' signs of the failure.
    ''' </summary>
    Public ΛαθοςΣτοΦορτωμαDataset As String = ""
    ''' <summary>
    ''' Holds the single table filled from ΚινήσειςΕιδών as Tables(0). Every other method reads or
    ''' saves through it, and each load replaces it with a fresh DataSet.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' The current row that every property reads and writes. Only the constructors (the first row,
    ''' or Nothing when there is none) and ΝεαΕγγραφηΕναρξη (a new, still detached row) set it.
    ''' While it is Nothing, getters show a message box and return defaults, and setters throw.
    ''' </summary>
    Private dr As DataRow
    Private dt As DataTable
    ''' <summary>
    ''' Fills ds when loading, and in Αποθηκευση writes the changes back with the commands the bound
    ''' command builder derives from its SelectCommand.
    ''' </summary>
    Private da As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Φερε_Dataset replaces this with a builder bound to da, and that bound instance supplies the
    ''' insert, update and delete commands Αποθηκευση relies on.
    ''' </summary>
    Private builder As New SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' The constructors replace this with a connection for the given string. It is open only during
    ''' the fill, while da.Update opens and closes it on its own when saving.
    ''' </summary>
    Private cn As New SqlClient.SqlConnection

    ''' <summary>
    ''' Table name placed into every SELECT text the constructors build.
    ''' </summary>
    Private Const Πινακας As String = "ΚινήσειςΕιδών"

    ' Dispose method is provided to clean up managed and unmanaged resources.
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' When disposing is True, closes the connection if it is open and disposes the table, adapter
    ''' and data set, setting each to Nothing so a repeated call skips it; with False it does
    ''' nothing. Afterwards, members that go through ds or da hit Nothing and fall into their catch
    ''' branches, while dr itself stays set.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(disposing As Boolean)
        If disposing Then
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            If Not dt Is Nothing Then
                dt.Dispose()
                dt = Nothing
            End If
            If Not da Is Nothing Then
                da.Dispose()
                da = Nothing
            End If
            If Not ds Is Nothing Then
                ds.Dispose()
                ds = Nothing
            End If
        End If
    End Sub

    Public Sub New(ConnectionString As String)
        ' Loads every row of the table. The SELECT has no ORDER BY, so the row that becomes dr is
        ' whichever one the server returns first.
        cn = New SqlClient.SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0}", Πινακας))
        ' Φερε_Dataset creates ds before any step that can fail, so ds exists here even after a
        ' failed query. A failure leaves zero tables and an empty result leaves zero rows, and
        ' both give dr = Nothing.
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then dr = ds.Tables(0).Rows(0) Else dr = Nothing
    End Sub

    Public Sub New(ConnectionString As String, id As Object)
        cn = New SqlClient.SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where id = @id", Πινακας), id.ToString)
        ' No match leaves dr as Nothing instead of raising an error, and a unique id gives at most
        ' one row.
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then dr = ds.Tables(0).Rows(0) Else dr = Nothing
    End Sub

    ''' <summary>
    ''' Where is placed after "where" exactly as given, so it must be valid SQL for this table. All
    ''' matching rows are loaded but only the first becomes dr; the others can be read only through
    ''' ΦερεΓεμάτοDataTable.
    ''' </summary>
    Public Sub New(ConnectionString As String, Where As String)
        cn = New SqlClient.SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where {1}", Πινακας, Where))
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then dr = ds.Tables(0).Rows(0) Else dr = Nothing
    End Sub

    Private Sub Φερε_Dataset(sq As String, Optional ΤιμήId As String = Nothing)
        Try
            ' Created first so the constructors can always inspect ds.Tables afterwards, even when
            ' a later step fails.
            ds = New DataSet
            da.SelectCommand = New SqlClient.SqlCommand(sq, cn)
            ' AddWithValue infers the SQL type from the .NET String, so @id is sent as text, not
            ' as a Guid.
            If ΤιμήId IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@id", ΤιμήId)
            ' Binding the builder to da makes the adapter generate INSERT, UPDATE and DELETE
            ' statements from this SELECT when Update runs. Generating UPDATE and DELETE needs a
            ' primary key or unique column in the selected result.
            builder = New SqlClient.SqlCommandBuilder(da)
            ' The connection is opened explicitly, and Fill leaves an already open connection
            ' open, which is why the separate close below is needed.
            cn.Open()
            da.Fill(ds)
        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
        End Try
        Try
            ' Runs whether or not the fill succeeded, and any error from closing is swallowed, so
            ' loading never throws out of this method.
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch def As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the loaded table itself, not a copy, so edits made through it show through dr and
    ''' are saved by Αποθηκευση. Returns Nothing when no table was loaded or ds has been disposed.
    ''' </summary>
    Public Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            Return ds.Tables(0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Guid properties read Guid.Empty for a NULL column, a missing column, or no current row, so
    ''' Guid.Empty cannot tell these apart from a stored empty Guid. Setting Guid.Empty stores that
    ''' value, not NULL.
    ''' </summary>
    Public Property id As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", Τύπος.guidType)
            If ob Is Nothing Then
                ' Returning Nothing from a Guid property yields Guid.Empty.
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("id", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΠαραστατικόGUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστατικόGUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΠαραστατικόGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΕίδουςGUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕίδουςGUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΕίδουςGUID", value, Τύπος.guidType)
        End Set
    End Property

    ''' <summary>
    ''' Decimal getters give 0 for NULL, a missing column or an unconvertible value: the helper
    ''' returns the Integer 0 and CType widens it to Decimal.
    ''' </summary>
    Public Property Ποσότητα As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ποσότητα", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Ποσότητα", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Τιμή As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Τιμή", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Τιμή", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΑξίαΕκπτωσης As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑξίαΕκπτωσης", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΑξίαΕκπτωσης", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΚατηγορίαΦΠΑΕιδώνGUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚατηγορίαΦΠΑΕιδώνGUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΚατηγορίαΦΠΑΕιδώνGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property Αξία As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αξία", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Αξία", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΑξίαΦΠΑ As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑξίαΦΠΑ", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΑξίαΦΠΑ", value, Τύπος.decimalType)
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. This class computes no totals, so this value, ΑξίαΦΠΑ and Αξία agree only
    ''' if the caller sets them consistently before saving.
    ''' </summary>
    Public Property ΤελικήΑξία As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤελικήΑξία", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΤελικήΑξία", value, Τύπος.decimalType)
        End Set
    End Property

    ''' <summary>
    ''' Text getters turn NULL into an empty string, because converting DBNull to String fails and
    ''' the helper's catch returns "".
    ''' </summary>
    Public Property Σχόλιο As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Σχόλιο", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("Σχόλιο", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΠοσοστόΕκπτωσης As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠοσοστόΕκπτωσης", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΠοσοστόΕκπτωσης", value, Τύπος.decimalType)
        End Set
    End Property

    ''' <summary>
    ''' Integer getters give 0 for NULL, a missing column, or a value outside Integer range. A
    ''' stored 3000000000 from a wider column, for example, overflows in the helper's CType, the
    ''' catch handles it, and it reads as 0.
    ''' </summary>
    Public Property Σειρά As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Σειρά", Τύπος.integerType), Integer)
        End Get
        Set(value As Integer)
            Γραψε_ΣεΠεδιο("Σειρά", value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΧρώμαGUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρώμαGUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΧρώμαGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΜέγεθοςGUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜέγεθοςGUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΜέγεθοςGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΠαρτίδαςGUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαρτίδαςGUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΠαρτίδαςGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΑυτόματοΣχόλιοΓραμμής As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑυτόματοΣχόλιοΓραμμής", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("ΑυτόματοΣχόλιοΓραμμής", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΑΠΧ_GUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΠΧ_GUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΑΠΧ_GUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΜονάδαΜέτρησηςGUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜονάδαΜέτρησηςGUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΜονάδαΜέτρησηςGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΠοσότηταΜονάδαΜέτρησης As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠοσότηταΜονάδαΜέτρησης", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΠοσότηταΜονάδαΜέτρησης", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΠοσοστόΕκπτ1 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠοσοστόΕκπτ1", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΠοσοστόΕκπτ1", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΑξίαΕκπτ1 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑξίαΕκπτ1", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΑξίαΕκπτ1", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΕιδικόΚείμενο1 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδικόΚείμενο1", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("ΕιδικόΚείμενο1", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΕιδικόΚείμενο2 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδικόΚείμενο2", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("ΕιδικόΚείμενο2", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΠοσοστόΚρατήσεων As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠοσοστόΚρατήσεων", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΠοσοστόΚρατήσεων", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΑξίαΚρατήσεων As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑξίαΚρατήσεων", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΑξίαΚρατήσεων", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΕιδικήΑξία1 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδικήΑξία1", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΕιδικήΑξία1", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΕιδικήΑξία2 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδικήΑξία2", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΕιδικήΑξία2", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΕιδικήΑξία3 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕιδικήΑξία3", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΕιδικήΑξία3", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΣΝΕίδους As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣΝΕίδους", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΣΝΕίδους", value, Τύπος.guidType)
        End Set
    End Property

    Public Property Int1 As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Int1", Τύπος.integerType), Integer)
        End Get
        Set(value As Integer)
            Γραψε_ΣεΠεδιο("Int1", value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΤιμήΜονΜέτρησης As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμήΜονΜέτρησης", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΤιμήΜονΜέτρησης", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Num1ForRecalc As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Num1ForRecalc", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Num1ForRecalc", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΣυντΧρεώσηςΠοσότητας As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντΧρεώσηςΠοσότητας", Τύπος.integerType), Integer)
        End Get
        Set(value As Integer)
            Γραψε_ΣεΠεδιο("ΣυντΧρεώσηςΠοσότητας", value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυντΠίστωσηςΠοσότητας As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντΠίστωσηςΠοσότητας", Τύπος.integerType), Integer)
        End Get
        Set(value As Integer)
            Γραψε_ΣεΠεδιο("ΣυντΠίστωσηςΠοσότητας", value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυντΧρεώσηςΑξίας As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντΧρεώσηςΑξίας", Τύπος.integerType), Integer)
        End Get
        Set(value As Integer)
            Γραψε_ΣεΠεδιο("ΣυντΧρεώσηςΑξίας", value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυντΠίστωσηςΑξίας As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντΠίστωσηςΑξίας", Τύπος.integerType), Integer)
        End Get
        Set(value As Integer)
            Γραψε_ΣεΠεδιο("ΣυντΠίστωσηςΑξίας", value, Τύπος.integerType)
        End Set
    End Property

    ''' <summary>
    ''' Boolean getters read NULL or a missing column as False, so False does not prove the stored
    ''' bit is 0.
    ''' </summary>
    Public Property Ακυρωμένο As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ακυρωμένο", Τύπος.booleanType), Boolean)
        End Get
        Set(value As Boolean)
            Γραψε_ΣεΠεδιο("Ακυρωμένο", value, Τύπος.booleanType)
        End Set
    End Property

    Public Property Κείμενο1 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο1", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("Κείμενο1", value, Τύπος.stringType)
        End Set
    End Property

    Public Property Κείμενο2 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο2", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("Κείμενο2", value, Τύπος.stringType)
        End Set
    End Property

    Public Property Κείμενο3 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο3", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("Κείμενο3", value, Τύπος.stringType)
        End Set
    End Property

    Public Property Κείμενο4 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο4", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("Κείμενο4", value, Τύπος.stringType)
        End Set
    End Property

    ''' <summary>
    ''' Date getters return DateTime.MinValue when the column is NULL, missing or not convertible,
    ''' because the helper returns Nothing and Nothing converts to the default DateTime.
    ''' </summary>
    Public Property Ημερομηνία1 As DateTime
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία1", Τύπος.dateType), DateTime)
        End Get
        Set(value As DateTime)
            Γραψε_ΣεΠεδιο("Ημερομηνία1", value, Τύπος.dateType)
        End Set
    End Property

    Public Property Ημερομηνία2 As DateTime
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία2", Τύπος.dateType), DateTime)
        End Get
        Set(value As DateTime)
            Γραψε_ΣεΠεδιο("Ημερομηνία2", value, Τύπος.dateType)
        End Set
    End Property

    Public Property Ημερομηνία3 As DateTime
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία3", Τύπος.dateType), DateTime)
        End Get
        Set(value As DateTime)
            Γραψε_ΣεΠεδιο("Ημερομηνία3", value, Τύπος.dateType)
        End Set
    End Property

    Public Property Ημερομηνία4 As DateTime
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ημερομηνία4", Τύπος.dateType), DateTime)
        End Get
        Set(value As DateTime)
            Γραψε_ΣεΠεδιο("Ημερομηνία4", value, Τύπος.dateType)
        End Set
    End Property

    Public Property Αριθμός1 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός1", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός1", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Αριθμός2 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός2", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός2", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Αριθμός3 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός3", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός3", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Αριθμός4 As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός4", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Αριθμός4", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΚωδικόςΕίδους As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςΕίδους", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("ΚωδικόςΕίδους", value, Τύπος.stringType)
        End Set
    End Property

    Public Property CE As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("CE", Τύπος.booleanType), Boolean)
        End Get
        Set(value As Boolean)
            Γραψε_ΣεΠεδιο("CE", value, Τύπος.booleanType)
        End Set
    End Property

    Public Property Ελεγχος As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ελεγχος", Τύπος.booleanType), Boolean)
        End Get
        Set(value As Boolean)
            Γραψε_ΣεΠεδιο("Ελεγχος", value, Τύπος.booleanType)
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class stamps this column. It changes only when a caller sets it before
    ''' Αποθηκευση.
    ''' </summary>
    Public Property LastUpdate As DateTime
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("LastUpdate", Τύπος.dateType), DateTime)
        End Get
        Set(value As DateTime)
            Γραψε_ΣεΠεδιο("LastUpdate", value, Τύπος.dateType)
        End Set
    End Property

    Public Property ΕργουGUID As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕργουGUID", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΕργουGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΣυνΚαθαρόΒάρος As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνΚαθαρόΒάρος", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΣυνΚαθαρόΒάρος", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΣυνΜικτόΒάρος As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνΜικτόΒάρος", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΣυνΜικτόΒάρος", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Κόλα As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κόλα", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Κόλα", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΕίδηΚλάσηΦΠΑ As Guid
        Get
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕίδηΚλάσηΦΠΑ", Τύπος.guidType)
            If ob Is Nothing Then
                Return Nothing
            Else
                Return CType(ob, Guid)
            End If
        End Get
        Set(value As Guid)
            Γραψε_ΣεΠεδιο("ΕίδηΚλάσηΦΠΑ", value, Τύπος.guidType)
        End Set
    End Property

    Public Property Δώρο As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Δώρο", Τύπος.booleanType), Boolean)
        End Get
        Set(value As Boolean)
            Γραψε_ΣεΠεδιο("Δώρο", value, Τύπος.booleanType)
        End Set
    End Property

    Public Property ΠεριγραφήΕίδους As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠεριγραφήΕίδους", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("ΠεριγραφήΕίδους", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΠεριγραφήΜονΜέτρησης As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠεριγραφήΜονΜέτρησης", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("ΠεριγραφήΜονΜέτρησης", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΑναλογίαΜονΜέτρησης As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑναλογίαΜονΜέτρησης", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΑναλογίαΜονΜέτρησης", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΣυνδεδεμένοςΛογαριασμός As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνδεδεμένοςΛογαριασμός", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("ΣυνδεδεμένοςΛογαριασμός", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΣυνΚαθαρόΒάροςΚιβωτίου As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνΚαθαρόΒάροςΚιβωτίου", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΣυνΚαθαρόΒάροςΚιβωτίου", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΣυνΜικτόΒάροςΚιβωτίου As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνΜικτόΒάροςΚιβωτίου", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΣυνΜικτόΒάροςΚιβωτίου", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Σχόλια As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Σχόλια", Τύπος.stringType), String)
        End Get
        Set(value As String)
            Γραψε_ΣεΠεδιο("Σχόλια", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΣυντΠοσότΠαραγγΠωλ As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντΠοσότΠαραγγΠωλ", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΣυντΠοσότΠαραγγΠωλ", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΣυντΠοσότΠαραγγΑγο As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντΠοσότΠαραγγΑγο", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("ΣυντΠοσότΠαραγγΑγο", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Οξύτητα As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Οξύτητα", Τύπος.decimalType), Decimal)
        End Get
        Set(value As Decimal)
            Γραψε_ΣεΠεδιο("Οξύτητα", value, Τύπος.decimalType)
        End Set
    End Property

    ''' <summary>
    ''' Της δίνω το όνομα και το αντικείμενο του πεδίου που θέλω και μου επιστρέφει τη δέουσα τιμή.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(Column As String, ΤυποςΔεδομενων As Τύπος) As Object
        ' When dr is Nothing, dr.Table throws and the outer catch shows the message and returns
        ' Nothing, which each getter then turns into its type's default.
        Try
            ' A column absent from the loaded result is not an error on read; the Else branch
            ' returns a typed default without any message.
            If dr.Table.Columns.Contains(Column) Then
                Select Case ΤυποςΔεδομενων
                    Case Τύπος.booleanType
                        Try
                            ' Each inner Try catches conversion failures, including DBNull and the
                            ' exception raised when the row is already marked deleted, and returns
                            ' that type's default instead.
                            Return CType(dr(Column), Boolean)
                        Catch ex As Exception
                            Return False
                        End Try
                    Case Τύπος.dateType
                        Try
                            Return CType(dr(Column), DateTime)
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.guidType
                        Try
                            ' DBNull.ToString is an empty string, so a NULL column returns
                            ' Nothing. A non-empty value is returned unconverted, so the cast to
                            ' Guid happens in the property getter, outside any Try.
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
                            Return CType(dr(Column), Integer)
                        Catch ex As Exception
                            Return 0
                        End Try
                    Case Τύπος.stringType
                        Try
                            Return CType(dr(Column), String)
                        Catch ex As Exception
                            Return ""
                        End Try
                    Case Τύπος.decimalType
                        Try
                            Return CType(dr(Column), Decimal)
                        Catch ex As Exception
                            Return 0
                        End Try
                    ' Reached only for a Τύπος value outside the six named members, such as
                    ' CType(9, Τύπος), after showing a message.
                    Case Else
                        MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
                        Return Nothing
                End Select
            Else
                ' A missing column returns the same defaults as the conversion catches above, so
                ' callers cannot tell a missing column from a NULL one.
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
            ' Mainly reached when dr is Nothing, because each conversion has its own inner Try.
            ' Besides the Case Else branches, this is the only read path that interrupts with a
            ' message box.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Της δίνω το όνομα, το αντικείμενο και την τιμή που θέλω να πάρει το πεδίο.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(Column As String, Val As Object, ΤυποςΔεδομενων As Τύπος)
        ' Writes only into the in-memory row: an Unchanged row becomes Modified, while an Added or
        ' detached row keeps its state. There is no Try, so a Nothing dr, a row marked deleted, or
        ' a value the column cannot store throws to the caller.
        If dr.Table.Columns.Contains(Column) Then
            Select Case ΤυποςΔεδομενων
                Case Τύπος.booleanType
                    dr(Column) = CType(Val, Boolean)
                Case Τύπος.dateType
                    dr(Column) = CType(Val, DateTime)
                Case Τύπος.guidType
                    ' Always writes a Guid value, so these setters have no way to store NULL in a
                    ' Guid column.
                    dr(Column) = CType(Val, Guid)
                Case Τύπος.integerType
                    dr(Column) = CType(Val, Integer)
                Case Τύπος.stringType
                    dr(Column) = CType(Val, String)
                Case Τύπος.decimalType
                    dr(Column) = CType(Val, Decimal)
            End Select
        Else
            ' Writing to a missing column shows a message and discards the value, leaving the row
            ' unchanged.
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If
    End Sub


    ''' <summary>
    ''' Ξεκινάει τη προσθήκη μίας εγγραφής στον πίνακα
    ''' </summary>
    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            ' NewRow builds a detached row with the table's columns and makes it dr, so the
            ' setters now fill the new row while the previous one stays in the table. If no table
            ' is loaded, the catch shows the error and dr still points at the old row, so the
            ' following setters edit that row instead.
            dr = ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Τελειώνει την προσθήκη της εγγραφής στο Dataset. Για να αποθηκευτεί στον πίνακα πρέπει να εκτελεσθεί και η μέθοδος Αποθηκευση
    ''' </summary>
    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ' Attaches the detached dr to the table with RowState Added, which makes Αποθηκευση
            ' insert it. Returns False instead of throwing when the row is already in the table
            ' (for example after a second call), when dr is Nothing, or when no table exists.
            ds.Tables(0).Rows.Add(dr)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Αποθηκεύει το dataset στον πίνακα. Δουλεύει και για νέες εγγραφές και για επεξεργασία υπαρχόντων
    ''' </summary>
    Public Function Αποθηκευση(Optional ΜεΜηνημαΣφαλματος As Boolean = False) As Boolean
        Try
            ' Update(ds) works on the table named "Table", the name Fill gave the loaded one. It
            ' sends an insert for each Added row, an update for each Modified row and a delete for
            ' each Deleted row, then accepts the changes. It stops at the first failing row, so
            ' earlier rows are already written when False is returned. The message appears only
            ' when ΜεΜηνημαΣφαλματος is True.
            da.Update(ds)
            Return True
        Catch ex As Exception
            If ΜεΜηνημαΣφαλματος Then MsgBox(ex.ToString)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Has no declared return type, so the count comes back boxed as Object. Rows.Count includes
    ''' rows marked deleted until a successful save: with 3 loaded rows and one deletion it reports
    ''' 3 before Αποθηκευση and 2 after. It gives 0 when no table is loaded.
    ''' </summary>
    Public Function ΠληθοςΕγγραφων()
        Try
            Return ds.Tables(0).Rows.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Sub ΔιαγραφήΤρέχουσαςΕγγραφής()
        Try
            ' Only marks the row for deletion; the database row goes away at Αποθηκευση, and a row
            ' added since the last save is removed from the table outright. While dr points at a
            ' row marked deleted, getters return defaults and setters throw. A Nothing dr gives a
            ' message instead.
            dr.Delete()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects which conversion and fallback value the field helpers apply; each property passes
    ''' the member that matches its own .NET type.
    ''' </summary>
    Public Enum Τύπος As Integer
        integerType = 0
        stringType = 1
        booleanType = 2
        guidType = 3
        dateType = 4
        decimalType = 5
    End Enum

End Class
