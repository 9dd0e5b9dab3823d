Imports System.Data.Common
Imports System.Data.SqlClient

''' <summary>
''' Keeps one table in a DataSet and lets callers read and edit it one row at a time. The table is
''' ΠαραστατικάΠαράμετροιΕπιρεάζουν. A constructor fills ds and points dr at the first row. The
''' typed properties then read and write dr, and Αποθηκευση sends every pending change back through
''' the same adapter. To add a row, call ΝεαΕγγραφηΕναρξη, set the properties, call ΝεαΕγγραφηΤελος,
''' then call Αποθηκευση.
''' </summary>
Public Class ParamsParastEpirClass
    Implements IDisposable


    ''' <summary>
    ''' Stays empty unless Φερε_Dataset caught an exception during loading. In that case it holds
    ''' the exception's full text, message and stack trace included. A load failure does not leave
    ''' the constructor as an exception, so callers must check this field to find out.
    ''' </summary>
    Public ΛαθοςΣτοΦορτωμαDataset As String = ""

    ''' <summary>
    ''' Holds the loaded rows as its first table (index 0). Every public method after construction
    ''' works on that table.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' The current row that every property getter and setter works on. It is Nothing when the load
    ''' returned no rows.
    ''' </summary>
    Private dr As DataRow
    Private dt As DataTable
    ''' <summary>
    ''' Its SelectCommand is replaced on each load. The same adapter later sends changes back in
    ''' Αποθηκευση.
    ''' </summary>
    Private da As New SqlDataAdapter
    ''' <summary>
    ''' Replaced in Φερε_Dataset by a builder tied to da. That builder lets da.Update produce the
    ''' INSERT, UPDATE and DELETE statements from the SELECT text.
    ''' </summary>
    Private builder As New SqlCommandBuilder

    ''' <summary>
    ''' Opened only around Fill. It is closed again at once, so it stays closed between calls.
    ''' </summary>
    Private cn As New SqlConnection

    ''' <summary>
    ''' Inserted by String.Format into the FROM clause of all three constructor queries.
    ''' </summary>
    Private Const Πινακας As String = "ΠαραστατικάΠαράμετροιΕπιρεάζουν"

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Dispose(True) has already released everything, so finalization is skipped.
        GC.SuppressFinalize(Me)
    End Sub


    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Cleanup runs only when disposing is True. A call with False does nothing.
        If disposing Then
            If cn.State = ConnectionState.Open Then cn.Close()
            If dt IsNot Nothing Then dt.Dispose() : dt = Nothing
            If da IsNot Nothing Then da.Dispose() : da = Nothing
            If ds IsNot Nothing Then ds.Dispose() : ds = Nothing
        End If
    End Sub

#End Region


#Region " Constructors  "
    ''' <summary>
    ''' Loads the whole table. The query has no ORDER BY, so the server's row order decides which
    ''' row becomes dr.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String)

        cn = New Data.SqlClient.SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0}", Πινακας))

        ' ds.Tables.Count is 0 when loading failed, because ds was replaced before the failing
        ' step. Both that case and an empty result leave dr as Nothing. Getters then return type
        ' defaults, but setters need a row, so call ΝεαΕγγραφηΕναρξη first.
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub
    Public Sub New(ByVal ConnectionString As String, ByVal id As Object)

        cn = New Data.SqlClient.SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where id = @id", Πινακας), id.ToString)

        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Where is copied after the keyword as it is. For example, "Ποσότητα &gt; 0" gives "Select *
    ''' from ΠαραστατικάΠαράμετροιΕπιρεάζουν where Ποσότητα &gt; 0".
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String, ByVal Where As String)

        cn = New Data.SqlClient.SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where {1}", Πινακας, Where))

        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Runs one SELECT into a fresh DataSet. Any exception from building the command, opening the
    ''' connection or filling is stored in ΛαθοςΣτοΦορτωμαDataset instead of being thrown.
    ''' </summary>
    Private Sub Φερε_Dataset(ByVal sq As String, Optional ByVal idParam As String = Nothing)
        Try
            ' Created first, so ds always exists after a failed load. The constructors'
            ' Tables.Count check depends on this.
            ds = New DataSet
            da.SelectCommand = New SqlCommand(sq, cn)
            ' Only the id constructor passes idParam. With the default Nothing, the SQL has no @id
            ' placeholder and no parameter is added.
            If idParam IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@id", idParam)
            ' The builder must be attached to da before Αποθηκευση calls Update. Without it the
            ' adapter has no commands for inserted, changed or deleted rows.
            builder = New SqlCommandBuilder(da)
            cn.Open()
            da.Fill(ds)

        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
        End Try
        ' Kept in a separate Try so the connection is closed whether or not loading failed. Errors
        ' while closing are ignored.
        Try
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch ex2 As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the loaded table object itself, so edits made to it are what Αποθηκευση saves. When
    ''' no table was loaded, ds.Tables(0) throws IndexOutOfRangeException, and the catch turns that
    ''' into Nothing.
    ''' </summary>
    Public Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            Return ds.Tables(0)
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Chooses the conversion in Φερε_ΤοΠεριεχόμενοΤουΠεδίου and the cast in Γραψε_ΣεΠεδιο. The
    ''' numeric values matter only for the Case Else branches, which catch values outside 0 to 5.
    ''' </summary>
    Enum Τύπος
        integerType = 0
        stringType = 1
        booleanType = 2
        guidType = 3
        dateType = 4
        decimalType = 5
    End Enum

#Region "Model"

    Public Property id() As Guid
        Get
            ' Gets Nothing when there is no row, the column is missing or the value is NULL.
            ' Returning Nothing from a Guid property yields the Guid default value, not Nothing.
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", Τύπος.guidType)
            If ob Is Nothing Then Return Nothing
            Return ob
        End Get
        Set(ByVal Value As Guid)
            Γραψε_ΣεΠεδιο("id", Value, Τύπος.guidType)
        End Set
    End Property

    Public Property Ποσότητα() As Integer
        Get
            ' Under late binding the boxed result converts to Integer. A NULL, non-numeric or
            ' out-of-range value has already become 0 in the helper.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ποσότητα", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("Ποσότητα", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΠαραστατικόGUID() As Guid
        Get
            ' Same rule as id: a missing row, missing column or NULL gives the Guid default value.
            Dim ob As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστατικόGUID", Τύπος.guidType)
            If ob Is Nothing Then Return Nothing
            Return ob
        End Get
        Set(ByVal Value As Guid)
            Γραψε_ΣεΠεδιο("ΠαραστατικόGUID", Value, Τύπος.guidType)
        End Set
    End Property

    Public Property Περιγραφή() As String
        Get
            ' A NULL value makes CStr throw inside the helper, so this returns "" rather than
            ' Nothing.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Περιγραφή", Τύπος.stringType)
        End Get
        Set(ByVal Value As String)
            Γραψε_ΣεΠεδιο("Περιγραφή", Value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΑποθήκηςΑγορώνΚαθαρήΑξία() As Integer
        Get
            ' Like every Integer property here, the value goes through CInt, so a fractional
            ' column value is rounded. For example, 12.7 reads as 13.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΑγορώνΚαθαρήΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΑγορώνΚαθαρήΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΑγορώνΠοσότητα() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΑγορώνΠοσότητα", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΑγορώνΠοσότητα", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΚαθαρήΑξία() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΚαθαρήΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΚαθαρήΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΠίστωσηΑξία() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΠίστωσηΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΠίστωσηΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΠίστωσηΠοσότητα() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΠίστωσηΠοσότητα", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΠίστωσηΠοσότητα", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΠοσότητα() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΠοσότητα", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΠοσότητα", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξία() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΠωλήσεωνΠοσότητα() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΠωλήσεωνΠοσότητα", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΠωλήσεωνΠοσότητα", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΧρέωσηΑξία() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΧρέωσηΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΧρέωσηΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΧρέωσηΠοσότητα() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΧρέωσηΠοσότητα", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΧρέωσηΠοσότητα", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΑγορώνΚαθαρήΑξία() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΑγορώνΚαθαρήΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΑγορώνΚαθαρήΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΑγορώνΤελικήΑξία() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΑγορώνΤελικήΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΑγορώνΤελικήΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΠίστωση() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΠίστωση", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΠίστωση", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΠωλήσεωνΚαθαρήΑξία() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΠωλήσεωνΚαθαρήΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΠωλήσεωνΚαθαρήΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΠωλήσεωνΤελικήΑξία() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΠωλήσεωνΤελικήΑξία", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΠωλήσεωνΤελικήΑξία", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΧρέωση() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΧρέωση", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΧρέωση", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΛοιπέςΠιστώσεις() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΛοιπέςΠιστώσεις", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΛοιπέςΠιστώσεις", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΣυναλλασΛοιπέςΧρεώσεις() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣυναλλασΛοιπέςΧρεώσεις", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΣυναλλασΛοιπέςΧρεώσεις", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΕπιρεάζειΚτήσεις() As Boolean
        Get
            ' CBool makes any non-zero number True and a NULL False. For example, 2 reads as True.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕπιρεάζειΚτήσεις", Τύπος.booleanType)
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("ΕπιρεάζειΚτήσεις", Value, Τύπος.booleanType)
        End Set
    End Property

    Public Property ΕπιρεάζειΑναλώσεις() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕπιρεάζειΑναλώσεις", Τύπος.booleanType)
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("ΕπιρεάζειΑναλώσεις", Value, Τύπος.booleanType)
        End Set
    End Property

    Public Property ΑφοράΕκπτωση() As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑφοράΕκπτωση", Τύπος.booleanType)
        End Get
        Set(ByVal Value As Boolean)
            Γραψε_ΣεΠεδιο("ΑφοράΕκπτωση", Value, Τύπος.booleanType)
        End Set
    End Property

    Public Property ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών() As Integer
        Get
            ' If the loaded table has no such column, the getter returns 0. The setter shows a
            ' message and leaves the row unchanged.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών", Value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών() As Integer
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών", Τύπος.integerType)
        End Get
        Set(ByVal Value As Integer)
            Γραψε_ΣεΠεδιο("ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών", Value, Τύπος.integerType)
        End Set
    End Property
#End Region

#Region "Ρουτίνες"
    ''' <summary>
    ''' Reads one column of dr and converts it to the requested kind. A failed conversion returns a
    ''' fixed fallback: False, Nothing, 0 or "". If there is no row or no such column, the same
    ''' fallbacks are returned without reading anything.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(ByVal Column As String, ByVal ΤυποςΔεδομενων As Τύπος) As Object
        Try
            ' dr is Nothing after an empty load, so the Else branch returns defaults instead of
            ' throwing.
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(Column) Then
                Select Case ΤυποςΔεδομενων
                    Case Τύπος.booleanType
                        Try
                            Return CBool(dr.Item(Column))
                        Catch ex As Exception
                            Return False
                        End Try
                    Case Τύπος.dateType
                        Try
                            Return CDate(dr.Item(Column))
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.guidType
                        Try
                            ' A NULL column value (DBNull) has ToString "", so NULL maps to
                            ' Nothing. Any other value is returned as it is, without conversion.
                            If dr.Item(Column).ToString = "" Then Return Nothing
                            Return dr.Item(Column)
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.integerType
                        Try
                            ' CInt rounds halves to the even neighbour: 2.5 becomes 2 and 3.5
                            ' becomes 4. A NULL makes it throw, so the catch returns 0.
                            Return CInt(dr.Item(Column))
                        Catch ex As Exception
                            Return 0
                        End Try
                    Case Τύπος.stringType
                        Try
                            ' CStr throws on DBNull, so a NULL column reads as "" rather than
                            ' Nothing.
                            Return CStr(dr.Item(Column))
                        Catch ex As Exception
                            Return ""
                        End Try
                    Case Τύπος.decimalType
                        Try
                            Return CDec(dr.Item(Column))
                        Catch ex As Exception
                            Return 0
                        End Try
                    ' Reached only for a Τύπος value outside the declared members, such as one
                    ' cast from an integer.
                    Case Else
                        MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
                        Return Nothing
                End Select
            Else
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
            ' Catches anything thrown outside the inner Try blocks. It shows only the message and
            ' returns Nothing.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes one value into dr in memory only. Nothing reaches the database until Αποθηκευση, and
    ''' a new row also needs ΝεαΕγγραφηΤελος first. dr must not be Nothing, or dr.Table throws.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(ByVal Column As String, ByVal Val As Object, ByVal ΤυποςΔεδομενων As Τύπος)
        If dr.Table.Columns.Contains(Column) Then
            ' DirectCast needs the boxed value to be exactly the named type. The typed properties
            ' always pass a matching type.
            Select Case ΤυποςΔεδομενων
                Case Τύπος.booleanType
                    dr.Item(Column) = DirectCast(Val, Boolean)
                Case Τύπος.dateType
                    dr.Item(Column) = DirectCast(Val, Date)
                Case Τύπος.guidType
                    dr.Item(Column) = DirectCast(Val, Guid)
                Case Τύπος.integerType
                    dr.Item(Column) = DirectCast(Val, Integer)
                Case Τύπος.stringType
                    dr.Item(Column) = DirectCast(Val, String)
                Case Τύπος.decimalType
                    dr.Item(Column) = DirectCast(Val, Decimal)
            End Select
        Else
            ' A missing column only shows a message. The value is dropped and no exception reaches
            ' the caller.
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If
    End Sub

    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            ' Makes a detached row with the table's columns and their default values. The setters
            ' then fill this row, while the previously current row stays in the table unchanged.
            ' If no table was loaded, a message appears and dr is left as it was.
            dr = ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds dr to the table in the Added state, so the next Αποθηκευση inserts it. Calling this
    ''' twice for the same row throws because the row already belongs to the table, and the method
    ''' returns False. Calling it on a row that was loaded, without ΝεαΕγγραφηΕναρξη first, fails
    ''' the same way.
    ''' </summary>
    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ds.Tables(0).Rows.Add(dr)
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function Αποθηκευση() As Boolean
        Try
            ' Fill created a table with the default name, and Update(ds) uses that same mapping.
            ' Each added, changed or deleted row is sent through the builder's generated commands.
            ' The adapter opens the closed connection itself.
            da.Update(ds)
            Return True
        Catch ex As Exception
            ' Shows the full exception text and returns False, so callers only get the Boolean
            ' result.
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the count as a boxed Integer. It is 0 when no table was loaded, and it includes rows
    ''' added by ΝεαΕγγραφηΤελος that are not yet saved.
    ''' </summary>
    Public Function ΠληθοςΕγγραφων() As Object
        Try
            Return ds.Tables(0).Rows.Count
        Catch
            Return 0
        End Try
    End Function
#End Region
End Class
