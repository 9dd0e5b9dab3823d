Imports System.Data.SqlClient
''' <summary>
''' Wraps rows of the ΠαραστατικάΠαράμετροι table as typed properties. A constructor loads the
''' matching rows into a DataSet and makes the first one current. Each property reads or writes one
''' column of that row through two shared helpers. Αποθηκευση then sends pending inserts, updates
''' and deletes back through the same adapter. Dispose closes the connection and releases the
''' adapter and DataSet.
''' </summary>
Public Class ParamsParastClass
    Implements IDisposable

    ''' <summary>
    ''' Holds the loaded result. Table 0 is the only table the class reads, and Αποθηκευση writes
    ''' the whole set back.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' The current row that every property works on. It is Nothing when the query returned no rows
    ''' or failed. Between ΝεαΕγγραφηΕναρξη and ΝεαΕγγραφηΤελος it is a detached new row; otherwise
    ''' it is a row inside table 0.
    ''' </summary>
    Dim dr As DataRow
    Dim dt As DataTable
    ''' <summary>
    ''' The same adapter fills the DataSet and later updates it, so the commands generated for it at
    ''' load time are the ones Αποθηκευση runs.
    ''' </summary>
    Dim da As SqlDataAdapter = New SqlDataAdapter
    ''' <summary>
    ''' Replaced in Φερε_Dataset by a builder bound to the adapter. That binding lets da.Update
    ''' generate INSERT, UPDATE and DELETE statements from the SELECT. The selected columns must
    ''' include a primary key or unique column for this to work.
    ''' </summary>
    Dim builder As SqlCommandBuilder = New SqlCommandBuilder
    ''' <summary>
    ''' Each constructor replaces this with a connection for the given connection string. It is
    ''' opened only while filling and closed again afterwards.
    ''' </summary>
    Dim cn As SqlConnection = New SqlConnection

    ''' <summary>
    ''' Empty after a successful load. When Φερε_Dataset catches an exception, this holds the full
    ''' exception text. A failed query and a query that matched no rows both leave the current row
    ''' Nothing, so callers check this after construction to tell them apart.
    ''' </summary>
    Public ΛαθοςΣτοΦορτωμαDataset As String = ""

#Region "Συναρτήσεις - Μέθοδοι"
    Private Const Πινακας As String = "ΠαραστατικάΠαράμετροι"

#Region "Dispose"
    ''' <summary>
    ''' Dispose pattern: the managed clean-up runs with disposing True, and finalization is then
    ''' suppressed. This class declares no finalizer of its own.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Only the True path does work. It closes the connection and disposes the table, adapter and
    ''' DataSet fields that are set. Each is set to Nothing, so a second Dispose call finds them
    ''' Nothing and skips them.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Φερε_Dataset normally closes the connection after filling; this covers a connection
            ' that is still open at disposal.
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
#End Region

    ''' <summary>
    ''' Loads every row of the table and makes the first one current. Rows beyond the first are
    ''' reachable only through ΦερεΓεμάτοDataTable.
    ''' </summary>
    Sub New(ByVal ConnectionString As String)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0}", Πινακας))
        ' Tables.Count is 0 when the fill failed, because Φερε_Dataset always starts from a new
        ' empty DataSet. With a table of 0 rows the current row is also Nothing, and the getters
        ' then return their type defaults.
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then dr = ds.Tables(0).Rows(0) Else dr = Nothing
    End Sub
    Sub New(ByVal ConnectionString As String, ByVal id As Object)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where id = @id", Πινακας), id.ToString)
        ' If more than one row matches, the first row in fill order becomes current.
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then dr = ds.Tables(0).Rows(0) Else dr = Nothing
    End Sub
    ''' <summary>
    ''' Where is placed verbatim after "where" and no parameters are added, so it must be a complete
    ''' SQL condition. For example, "Ανενεργό = 0" yields "Select * from ΠαραστατικάΠαράμετροι where
    ''' Ανενεργό = 0". The first returned row becomes current.
    ''' </summary>
    Sub New(ByVal ConnectionString As String, ByVal Where As String)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where {1}", Πινακας, Where))
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then dr = ds.Tables(0).Rows(0) Else dr = Nothing
    End Sub

    ''' <summary>
    ''' Runs the SELECT into a fresh DataSet. Any exception is recorded in ΛαθοςΣτοΦορτωμαDataset
    ''' instead of being thrown, so a constructor always completes. The connection is closed
    ''' afterwards in a separate Try, so a close failure cannot replace the recorded load error.
    ''' </summary>
    Private Sub Φερε_Dataset(ByVal sq As String, Optional ByVal idValue As String = Nothing)
        Try
            ' Created before anything that can fail, so even on error ds is a valid empty DataSet
            ' and the constructors' Tables.Count check still works.
            ds = New DataSet
            da.SelectCommand = New SqlCommand(sq, cn)
            ' Only the id constructor passes idValue. The other two pass Nothing, and their SQL
            ' has no @id placeholder.
            If idValue IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@id", idValue)
            ' The builder is bound after SelectCommand is set because it derives the modification
            ' commands from that command's SQL and parameters.
            builder = New SqlCommandBuilder(da)
            ' Because the connection is opened explicitly, Fill leaves it open after filling, so
            ' it has to be closed below.
            cn.Open()
            da.Fill(ds)
        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
        End Try
        ' Runs whether or not the fill succeeded. Any error from closing is discarded.
        Try
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the loaded table, including rows other than the current one and any row added by
    ''' ΝεαΕγγραφηΤελος. When the load produced no table, Tables(0) throws and the catch returns
    ''' Nothing.
    ''' </summary>
    Public Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            Return ds.Tables(0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Chooses the conversion applied by Φερε_ΤοΠεριεχόμενοΤουΠεδίου and Γραψε_ΣεΠεδιο, and the
    ''' default returned for a missing or unreadable value. No property in this class uses dateType.
    ''' </summary>
    Public Enum Τύπος
        integerType
        stringType
        booleanType
        guidType
        dateType
        decimalType
    End Enum

    ''' <summary>
    ''' The Guid properties follow this form. The getter receives Nothing for a null or empty column
    ''' and returns Guid.Empty. The setter stores the Guid as given, so assigning Guid.Empty writes
    ''' that Guid rather than a database null.
    ''' </summary>
    Public Property id As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", Τύπος.guidType)
            ' Returning Nothing from a Guid property yields Guid.Empty. Otherwise ret is the boxed
            ' Guid from the row, and CType unboxes it.
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("id", value, Τύπος.guidType)
        End Set
    End Property
    ''' <summary>
    ''' String properties read a null column, a missing column or an absent row as "", not Nothing.
    ''' </summary>
    Public Property Κωδικός As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κωδικός", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Κωδικός", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Περιγραφή As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Περιγραφή", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Περιγραφή", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΕναλΠεριγραφή As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕναλΠεριγραφή", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΕναλΠεριγραφή", value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Boolean properties read a null or unconvertible column as False. A getter result of False
    ''' therefore cannot tell an unset flag from one stored as false.
    ''' </summary>
    Public Property ΑυτόματηΑρίθμηση As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑυτόματηΑρίθμηση", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΑυτόματηΑρίθμηση", value, Τύπος.booleanType)
        End Set
    End Property
    ''' <summary>
    ''' Same Guid path as id. An empty result becomes Guid.Empty, so a caller checking for "no
    ''' value" compares with Guid.Empty rather than Nothing.
    ''' </summary>
    Public Property ΚωδικόςΑριθμητήGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςΑριθμητήGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΚωδικόςΑριθμητήGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Ανενεργό As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ανενεργό", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Ανενεργό", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΥποκατάστημαGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΥποκατάστημαGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΥποκατάστημαGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Εκτύπωση As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Εκτύπωση", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Εκτύπωση", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΦόρμαΕκτύπωσης As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΦόρμαΕκτύπωσης", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΦόρμαΕκτύπωσης", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Εκτυπωτής As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Εκτυπωτής", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Εκτυπωτής", value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Integer properties read null as 0 through the integer case. The setter converts the value
    ''' with CType before storing it.
    ''' </summary>
    Public Property Αντίγραφα As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αντίγραφα", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("Αντίγραφα", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΟμάδαΠαραστατικώνGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΟμάδαΠαραστατικώνGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΟμάδαΠαραστατικώνGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕπιρεάζειGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕπιρεάζειGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΕπιρεάζειGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΣκοπόςΔιακίνησης As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣκοπόςΔιακίνησης", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΣκοπόςΔιακίνησης", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΔιαγραφήΕνδιάμεσου As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔιαγραφήΕνδιάμεσου", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΔιαγραφήΕνδιάμεσου", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Εκκρεμότητα As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Εκκρεμότητα", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Εκκρεμότητα", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΚωδικόςΑριθμητήΑκυρωτικούGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςΑριθμητήΑκυρωτικούGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΚωδικόςΑριθμητήΑκυρωτικούGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕκτύπωσηΣεΤαμειακή As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕκτύπωσηΣεΤαμειακή", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΕκτύπωσηΣεΤαμειακή", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠελάτηςΛιανικήςGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠελάτηςΛιανικήςGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠελάτηςΛιανικήςGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΧρησημοποιείΤιμήΛιανικής As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρησημοποιείΤιμήΛιανικής", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρησημοποιείΤιμήΛιανικής", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΑρχείοΤαμειακής As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑρχείοΤαμειακής", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΑρχείοΤαμειακής", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΦορητόΤερματικόGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΦορητόΤερματικόGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΦορητόΤερματικόGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕίσπραξηGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕίσπραξηGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΕίσπραξηGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΤρόποςΠληρωμήςΓιαΜετρητάGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤρόποςΠληρωμήςΓιαΜετρητάGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΤρόποςΠληρωμήςΓιαΜετρητάGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΑΠΧ_GUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΠΧ_GUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΑΠΧ_GUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΧρήσηΑπόPOS As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΑπόPOS", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΑπόPOS", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Συστήματος As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Συστήματος", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Συστήματος", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΧρήσηΑπόPDAWiFi As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΑπόPDAWiFi", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΑπόPDAWiFi", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΗμερολόγιοΛογιστικής As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερολόγιοΛογιστικής", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΗμερολόγιοΛογιστικής", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΛογαριασμόςΤαμείου As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΛογαριασμόςΤαμείου", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΛογαριασμόςΤαμείου", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΜοντέλοΣύνδεσηςΓΛGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜοντέλοΣύνδεσηςΓΛGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΜοντέλοΣύνδεσηςΓΛGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΣύνδεσηΜεΛογιστική As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣύνδεσηΜεΛογιστική", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΣύνδεσηΜεΛογιστική", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΕνεργοποίησηMarkup As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕνεργοποίησηMarkup", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΕνεργοποίησηMarkup", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΑποστολήSN As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποστολήSN", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΑποστολήSN", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠαραλαβήSN As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραλαβήSN", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΠαραλαβήSN", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΑναλώσειςSN As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑναλώσειςSN", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΑναλώσειςSN", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΔαπάνεςSN As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔαπάνεςSN", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΔαπάνεςSN", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΚΕΠΥΟ As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚΕΠΥΟ", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΚΕΠΥΟ", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property Παραστατικό2GUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Παραστατικό2GUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("Παραστατικό2GUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΕνδοδιακίνησηSN As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕνδοδιακίνησηSN", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΕνδοδιακίνησηSN", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΧρήσηΓιαΦορτωτικές As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΓιαΦορτωτικές", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΓιαΦορτωτικές", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΧρήσηΓιαΣυνεργείοΑυτοκινήτων As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", value, Τύπος.booleanType)
        End Set
    End Property
    ''' <summary>
    ''' A Guid column whose name has no GUID suffix. It still goes through the guidType path in both
    ''' helpers.
    ''' </summary>
    Public Property Αυτοκίνητο As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αυτοκίνητο", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("Αυτοκίνητο", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΧρήσηΓιαΗμερολόγιοΜεταφοράς As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΓιαΗμερολόγιοΜεταφοράς", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΓιαΗμερολόγιοΜεταφοράς", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΑφοράΕκπτωση As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑφοράΕκπτωση", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΑφοράΕκπτωση", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΣεΠαραστατικόΕσωτερικήςΔιακίνησης As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΣυνδεδεμένοςΚωδΠαραστGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυνδεδεμένοςΚωδΠαραστGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΣυνδεδεμένοςΚωδΠαραστGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΠεριορισμόςΕιδώνΛογΟμάδων As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠεριορισμόςΕιδώνΛογΟμάδων", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΠεριορισμόςΕιδώνΛογΟμάδων", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΚατηγορίαΣυναλλασσομένων As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚατηγορίαΣυναλλασσομένων", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΚατηγορίαΣυναλλασσομένων", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", value, Τύπος.guidType)
        End Set
    End Property
    Public Property Κείμενο1 As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο1", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Κείμενο1", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο2 As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο2", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Κείμενο2", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο3 As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο3", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Κείμενο3", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο4 As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο4", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Κείμενο4", value, Τύπος.stringType)
        End Set
    End Property
    Public Property Κείμενο5 As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Κείμενο5", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Κείμενο5", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΔημιουργείΕξόφληση As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔημιουργείΕξόφληση", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΔημιουργείΕξόφληση", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΓΓΠΣΚωδικός As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΓΓΠΣΚωδικός", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΓΓΠΣΚωδικός", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΓΓΠΣΣειράΘεώρησης As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΓΓΠΣΣειράΘεώρησης", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΓΓΠΣΣειράΘεώρησης", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΓιαΠαραλαβήΑπόInternet As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΓιαΠαραλαβήΑπόInternet", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΓιαΠαραλαβήΑπόInternet", value, Τύπος.booleanType)
        End Set
    End Property
    ''' <summary>
    ''' Integer path: a null cell reads as 0, so a stored 0 and a missing value look the same to
    ''' callers.
    ''' </summary>
    Public Property ΣυντελεστήςΕσόδωνΕξόδων As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυντελεστήςΕσόδωνΕξόδων", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΣυντελεστήςΕσόδωνΕξόδων", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΤύποςΣυναλλαγής As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤύποςΣυναλλαγής", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΤύποςΣυναλλαγής", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΣΝΤαμειακήςΜηχανής As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣΝΤαμειακήςΜηχανής", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΣΝΤαμειακήςΜηχανής", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΠαραγωγήςΠαραλαβή As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραγωγήςΠαραλαβή", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΠαραγωγήςΠαραλαβή", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠαραγωγήςΠαραγωγή As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραγωγήςΠαραγωγή", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΠαραγωγήςΠαραγωγή", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠαραγωγήςΑνάλωση As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραγωγήςΑνάλωση", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΠαραγωγήςΑνάλωση", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠαραγωγήςΑνάλωση2 As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραγωγήςΑνάλωση2", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΠαραγωγήςΑνάλωση2", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠεριγραφήΠαραστατικού As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠεριγραφήΠαραστατικού", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΠεριγραφήΠαραστατικού", value, Τύπος.stringType)
        End Set
    End Property
    Public Property ΜηΤιμολογημένα As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜηΤιμολογημένα", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜηΤιμολογημένα", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΑνεκτέλεστεςΠαραγγελίες As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑνεκτέλεστεςΠαραγγελίες", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΑνεκτέλεστεςΠαραγγελίες", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΥποχρεωτικήΕμφάνισηΤρΠληρωμής As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΧρήσηΣΔΑ As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΣΔΑ", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΣΔΑ", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΧρήσηΣΔΕ As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΣΔΕ", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΣΔΕ", value, Τύπος.booleanType)
        End Set
    End Property
    Public Property ΠροειδοποίησηΓιαΊδιώτης As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠροειδοποίησηΓιαΊδιώτης", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΠροειδοποίησηΓιαΊδιώτης", value, Τύπος.integerType)
        End Set
    End Property
    ''' <summary>
    ''' The only decimal property. For a null cell the reader returns a boxed Integer 0, which the
    ''' property converts to Decimal 0. A stored value such as 1.5 is returned unchanged.
    ''' </summary>
    Public Property ΠρόσημοΠόντων As Decimal
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠρόσημοΠόντων", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("ΠρόσημοΠόντων", value, Τύπος.decimalType)
        End Set
    End Property
    Public Property ΧρΛογαριασμόςGUID As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρΛογαριασμόςGUID", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΧρΛογαριασμόςGUID", value, Τύπος.guidType)
        End Set
    End Property
    Public Property ΦόρμαΧρηματοοικονομικών As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΦόρμαΧρηματοοικονομικών", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΦόρμαΧρηματοοικονομικών", value, Τύπος.integerType)
        End Set
    End Property
    Public Property ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής", value, Τύπος.stringType)
        End Set
    End Property
    ''' <summary>
    ''' Same Guid path as the other Guid properties. The column name string must match the database
    ''' column exactly. On a mismatch, Contains fails: the getter returns the type default and the
    ''' setter shows a message.
    ''' </summary>
    Public Property ΧρήματαΚαταστάσεις As Guid
        Get
            Dim ret As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήματαΚαταστάσεις", Τύπος.guidType)
            If ret Is Nothing Then Return Nothing Else Return CType(ret, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΧρήματαΚαταστάσεις", value, Τύπος.guidType)
        End Set
    End Property

    ''' <summary>
    ''' Central reader for all properties. It checks that there is a current row containing the
    ''' column, then converts the cell with the conversion for the requested type. If the row,
    ''' column or value is unusable, it returns a per-type default instead of throwing. The result
    ''' is Object, so each property converts it again to its declared type.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(ByVal Column As String, ByVal ΤυποςΔεδομενων As Τύπος) As Object
        Try
            ' dr is Nothing when no row was loaded. In that case, or when the column is absent,
            ' control goes to the default branch below without touching the row.
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(Column) Then
                Select Case ΤυποςΔεδομενων
                    Case Τύπος.booleanType
                        Try
                            ' A DBNull cell fails the cast and lands in the catch, so null reads
                            ' as False. Reading a cell of a loaded row marked deleted also throws,
                            ' so that too gives the default here.
                            Return CType(dr.Item(Column), Boolean)
                        Catch ex As Exception
                            Return False
                        End Try
                    Case Τύπος.dateType
                        Try
                            Return CType(dr.Item(Column), Date)
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.guidType
                        Try
                            ' DBNull.ToString returns String.Empty, so a null cell returns
                            ' Nothing, which the Guid properties turn into Guid.Empty. A non-empty
                            ' cell is returned as stored, without conversion.
                            If dr.Item(Column).ToString <> "" Then
                                Return dr.Item(Column)
                            Else
                                Return Nothing
                            End If
                        Catch Ex As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.integerType
                        Try
                            ' A cell holding a non-integer number is rounded by VB conversion
                            ' rules, e.g. 2.5 becomes 2. A null cell throws and reads as 0.
                            Return CType(dr.Item(Column), Integer)
                        Catch ex As Exception
                            Return 0
                        End Try
                    Case Τύπος.stringType
                        Try
                            ' VB cannot convert DBNull to String, so a null cell throws here and
                            ' reads as "".
                            Return CType(dr.Item(Column), String)
                        Catch ex As Exception
                            Return ""
                        End Try
                    Case Τύπος.decimalType
                        Try
                            ' A null cell reads as 0, returned as a boxed Integer that the calling
                            ' property converts to Decimal.
                            Return CType(dr.Item(Column), Decimal)
                        Catch ex As Exception
                            Return 0
                        End Try
                    ' Reached only for a Τύπος value outside the six named members. It shows a
                    ' message box and returns Nothing.
                    Case Else
                        MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
                        Return Nothing
                End Select
            Else
                ' Handles the no-row or no-column case. Each type returns the same default as for
                ' an unreadable value, e.g. a query with no matching rows makes every Boolean
                ' property False and every Integer property 0.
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
            ' Catches failures outside the per-type Try blocks. It shows the message in a modal
            ' box and returns Nothing, which each property then converts to its own type's
            ' default.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Central writer for all property setters. It converts Val to the .NET type named by
    ''' ΤυποςΔεδομενων and assigns it to the column of the current row. It expects dr to hold a row,
    ''' as after a constructor that found a row or after ΝεαΕγγραφηΕναρξη.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(ByVal Column As String, ByVal Val As Object, ByVal ΤυποςΔεδομενων As Τύπος)
        ' Assigning to an unchanged row inside the table marks it Modified, which is what makes
        ' Αποθηκευση send an UPDATE for it. On a detached new row the value is simply held until
        ' ΝεαΕγγραφηΤελος adds the row.
        If dr.Table.Columns.Contains(Column) Then
            Select Case ΤυποςΔεδομενων
                Case Τύπος.booleanType
                    ' The setter has no catch, so a value CType cannot convert, or a value the
                    ' column rejects, raises an exception that reaches the caller of the property.
                    dr.Item(Column) = CType(Val, Boolean)
                Case Τύπος.dateType
                    dr.Item(Column) = CType(Val, Date)
                Case Τύπος.guidType
                    dr.Item(Column) = CType(Val, Guid)
                Case Τύπος.integerType
                    dr.Item(Column) = CType(Val, Integer)
                Case Τύπος.stringType
                    dr.Item(Column) = CType(Val, String)
                Case Τύπος.decimalType
                    dr.Item(Column) = CType(Val, Decimal)
            End Select
        Else
            ' A misspelled or absent column shows a message box and writes nothing. The setter
            ' then returns normally.
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If
    End Sub

    ''' <summary>
    ''' Starts a new record by replacing the current row with a detached row shaped like table 0,
    ''' which the property setters then fill. The previously current row stays in the table
    ''' unchanged. The full sequence is this call, then the setters, then ΝεαΕγγραφηΤελος, then
    ''' Αποθηκευση.
    ''' </summary>
    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            ' Columns never set through a property keep their DataColumn default value. If table 0
            ' does not exist, the error is shown and dr keeps its previous value.
            dr = ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the current row to table 0, which marks it Added so the next Αποθηκευση inserts it. If
    ''' this step is skipped, the row never reaches the table and Update ignores it.
    ''' </summary>
    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ' Throws, and so returns False, when the row already belongs to the table or a table
            ' constraint rejects its values.
            ds.Tables(0).Rows.Add(dr)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sends every pending change in the DataSet, not only the current row, through the builder's
    ''' commands. Added rows become INSERTs, Modified rows UPDATEs and Deleted rows DELETEs. The
    ''' adapter opens and closes the connection for the update. A failure shows the full exception
    ''' text and returns False.
    ''' </summary>
    Public Function Αποθηκευση() As Boolean
        Try
            ' Update on a DataSet works on the table named "Table", which is the default name Fill
            ' gave table 0. On success the changes are accepted, so a second call sends nothing
            ' new.
            da.Update(ds)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' No return type is declared, so the row count is returned as Object. It is 0 when there is no
    ''' table.
    ''' </summary>
    Public Function ΠληθοςΕγγραφων()
        Try
            ' Rows.Count includes rows marked deleted until Αποθηκευση accepts the changes. For
            ' example, 3 loaded rows with one deleted still count 3 before saving and 2 after.
            Return ds.Tables(0).Rows.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Marks the current row for deletion, which reaches the database at the next Αποθηκευση. dr
    ''' keeps pointing at the row, so for a loaded row the getters afterwards fall into their catch
    ''' paths and return type defaults.
    ''' </summary>
    Public Sub ΔιαγραφήΤρέχουσαςΕγγραφής()
        Try
            ' When dr is Nothing this throws inside the Try, and the exception is shown in a
            ' message box instead of reaching the caller.
            dr.Delete()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

#End Region

End Class
