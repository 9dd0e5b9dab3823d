Imports System.Data.SqlClient


Public Class appParamsClass
Implements IDisposable

    ''' <summary>
    ''' Selects which conversion and which fallback value Φερε_ΤοΠεριεχόμενοΤουΠεδίου and
    ''' Γραψε_ΣεΠεδιο use for a column. Each property passes the member that matches its own
    ''' declared type, so adding a column means adding both a property and, if the type is new, a
    ''' Case in both helpers.
    ''' </summary>
    Enum Τύπος
        integerType
        stringType
        booleanType
        guidType
        dateType
        decimalType
    End Enum

    'ΝΕΟ ΤΡΟΠΟΣ ΜΕ ΕΓΓΡΑΦΗ ΣΤΗ ΜΕΤΑΒΛΗΤΗ ΛαθοςΣτοΦορτωμαDataset  
    Public ΛαθοςΣτοΦορτωμαDataset As String = ""

    ''' <summary>
    ''' Holds the result of the last load; each call to Φερε_Dataset replaces it with a new DataSet,
    ''' and Fill puts the rows in its first table. ΦερεΓεμάτοDataTable, ΝεαΕγγραφηΕναρξη,
    ''' ΝεαΕγγραφηΤελος, Αποθηκευση and ΠληθοςΕγγραφων all work on that table.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' The current row that every property getter and setter reads or writes. The constructors
    ''' point it at the first loaded row or leave it Nothing, ΝεαΕγγραφηΕναρξη points it at a new
    ''' detached row, and ΔιαγραφήΤρέχουσαςΕγγραφής marks it deleted.
    ''' </summary>
    Dim dr As DataRow
    Dim dt As DataTable
    ''' <summary>
    ''' One adapter serves both the load and the save. Φερε_Dataset gives it its select command, and
    ''' Αποθηκευση calls its Update, which uses the commands derived from that select.
    ''' </summary>
    Dim da As New SqlDataAdapter()
    ''' <summary>
    ''' Φερε_Dataset replaces this instance with one bound to the adapter. That binding is what lets
    ''' da.Update produce insert, update and delete commands from the select text without
    ''' hand-written SQL.
    ''' </summary>
    Dim builder As New SqlCommandBuilder()
    ''' <summary>
    ''' The constructors replace this empty connection with one built from their connection string,
    ''' so every query runs against the database the caller named.
    ''' </summary>
    Dim cn As New SqlConnection()

    Const Πινακας As String = "appParams"

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me) ' Take yourself off the Finalization queue 
        ' to prevent  finalization code for this object 
        ' from executing a second time.
    End Sub

    ''' <summary>
    ''' Only the managed branch does work. It closes the connection if it is still open and disposes
    ''' the table, adapter and DataSet, setting each to Nothing. After this, Αποθηκευση hits a
    ''' Nothing adapter, catches the exception, shows it and returns False.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        'Αποδεσμευση πρωτου επιπεδου πληρως 
        If disposing Then
            ' Φερε_Dataset already closes the connection after loading, and da.Update opens and
            ' closes its own, so this close only acts if something left the connection open.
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
    ''' Loads every row of the table and makes the first one current. There is no ORDER BY, so with
    ''' several rows the server decides which row is first. When nothing loads, for example on a
    ''' connection error, dr stays Nothing and every getter returns its fallback value.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset((String.Format("Select * from {0}", Πινακας)))
        ' ds is always created before anything in Φερε_Dataset can fail, so this check is reached
        ' even when the load failed. A failed load leaves zero tables, and an empty table leaves
        ' zero rows. In both cases dr is set to Nothing instead of raising an index error.
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

    Public Sub New(ByVal ConnectionString As String, ByVal id As Object)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset((String.Format("Select * from {0} where id = @id", Πινακας)), id.ToString)
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

    Public Sub New(ByVal ConnectionString As String, ByVal Where As String)
        ' The Where text is placed after "where" exactly as given, so it must be a complete SQL
        ' condition. For example, "DataBaseVersion = '1'" gives "Select * from appParams where
        ' DataBaseVersion = '1'". The first matching row becomes current.
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset((String.Format("Select * from {0} where {1}", Πινακας, Where)))
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs the select and fills a fresh DataSet, recording any failure as text in
    ''' ΛαθοςΣτοΦορτωμαDataset instead of throwing. The constructors therefore always return, and
    ''' callers must check that field to tell a failed load from an empty table.
    ''' </summary>
    Private Sub Φερε_Dataset(ByVal sq As String, Optional ByVal idParam As Object = Nothing)
        Try
            ds = New DataSet()
            ' A new command on every call, so a parameter added by an earlier load is never
            ' carried over.
            da.SelectCommand = New SqlCommand(sq, cn)
            ' Only the id constructor passes idParam. The other two leave it Nothing, so their
            ' queries carry no parameters.
            If idParam IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@id", idParam)
            ' Must be built after SelectCommand is set, because the builder reads the adapter's
            ' select to derive the save commands when da.Update runs.
            builder = New SqlCommandBuilder(da)
            ' Opening the connection explicitly means Fill leaves it open, which is why the second
            ' Try below closes it. Fill names the table it creates "Table", the same name
            ' da.Update(ds) looks for when saving.
            cn.Open()
            da.Fill(ds)
        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
        End Try
        ' Kept outside the first Try so the connection is closed whether Fill succeeded or threw
        ' after Open. Errors from the close itself are swallowed, leaving ΛαθοςΣτοΦορτωμαDataset
        ' holding only load errors.
        Try
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the loaded table itself, not a copy, so rows a caller edits or adds through it are
    ''' saved by Αποθηκευση. Returns Nothing when the load produced no table, because Tables(0) then
    ''' throws and is caught.
    ''' </summary>
    Public Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            Return ds.Tables(0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    'ΣΤΙΣ ΙΔΙΟΤΗΤΕΣ ΧΡΗΣΙΜΟΠΟΙΕΙΤΑΙ Η "Φερε_ΤοΠεριεχόμενοΤουΠεδίου" 
    'ΚΑΙ Η "Γραψε_ΣεΠεδιο" 
    'Η ΠΡΩΤΗ ΧΡΗΣΙΜΟΠΟΙΕΙΤΑΙ ΣΤΟ GET ΚΑΙ Η ΔΕΥΤΕΡΗ ΣΤΟ SET 
    'ΩΣ ΠΑΡΑΜΕΤΡΟΥΣ ΔΕΧΟΝΤΑΙ ΤΟ ΟΝΟΜΑ ΤΟΥ ΠΕΔΙΟΥ ΑΠΟ ΤΙΣ ΣΤΗΛΕΣ 
    'ΤΗΣ ΤΑΒΛΗΣ ΚΑΙ ΤΟΝ ΤΥΠΟ ΔΕΔΟΜΕΝΟΥ ΤΟΥ ΠΕΔΙΟΥ (Τύπος) 

    Public Property id As Guid
        Get

            ' The reader returns a boxed Guid, or Nothing when the column is missing, DBNull or
            ' unreadable.
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", appParamsClass.Τύπος.guidType)
            ' Returning Nothing from a Guid property yields Guid.Empty. A DBNull id therefore
            ' reads back as all zeros, and callers cannot tell it from a stored empty Guid. The
            ' other Guid properties follow the same pattern.
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("id", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property Τίτλος1 As String
        Get
            ' A DBNull or missing column reads back as "", not Nothing, because the reader's
            ' string branch catches the failed conversion and returns an empty string. The other
            ' String properties behave the same way.
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Τίτλος1", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Τίτλος1", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property Τίτλος2 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Τίτλος2", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Τίτλος2", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property Διεύθυνση1 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Διεύθυνση1", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Διεύθυνση1", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property Διεύθυνση2 As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Διεύθυνση2", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Διεύθυνση2", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΤΚ As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤΚ", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΤΚ", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property Πόλη As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Πόλη", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Πόλη", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property Περιοχή As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Περιοχή", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Περιοχή", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property Τηλέφωνο As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Τηλέφωνο", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Τηλέφωνο", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΔΟΥ As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔΟΥ", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΔΟΥ", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΑΦΜ As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΦΜ", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΑΦΜ", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property DataBaseVersion As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("DataBaseVersion", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("DataBaseVersion", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΠαραστGUIDΧρέωσηςΣυναλ As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστGUIDΧρέωσηςΣυναλ", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠαραστGUIDΧρέωσηςΣυναλ", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property ΠαραστGUIDΠίστωσηςΣυναλ As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστGUIDΠίστωσηςΣυναλ", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠαραστGUIDΠίστωσηςΣυναλ", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property ΠαραστGUIDΑπογραφΑποθ As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστGUIDΑπογραφΑποθ", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠαραστGUIDΑπογραφΑποθ", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property GUIDΣυναλΕμείς As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("GUIDΣυναλΕμείς", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("GUIDΣυναλΕμείς", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property ΠαραστGUIDΔιορθωτικήΑποθ As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστGUIDΔιορθωτικήΑποθ", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠαραστGUIDΔιορθωτικήΑποθ", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Integer
        Get
            ' A DBNull or missing column reads back as 0, because the reader's integer branch
            ' returns 0 on any conversion failure. A stored 0 and an unset value look the same to
            ' callers.
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΟμάδαΜενού As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΟμάδαΜενού", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΟμάδαΜενού", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΥποκατάστημαGUID As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΥποκατάστημαGUID", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΥποκατάστημαGUID", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property ΠαραστGUIDΣύνθεση As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστGUIDΣύνθεση", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠαραστGUIDΣύνθεση", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property ΚωδικόςΔΟΥ As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδικόςΔΟΥ", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΚωδικόςΔΟΥ", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΔεκαδικάΠοσοτήτων As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔεκαδικάΠοσοτήτων", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΔεκαδικάΠοσοτήτων", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΔεκαδικάΤιμών As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔεκαδικάΤιμών", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΔεκαδικάΤιμών", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΔεκαδικάΑξιών As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔεκαδικάΑξιών", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΔεκαδικάΑξιών", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΔεκαδικάΠοσοστών As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔεκαδικάΠοσοστών", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΔεκαδικάΠοσοστών", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    ''' <summary>
    ''' DBNull or a missing column reads back as False, the reader's boolean fallback, so an unset
    ''' flag behaves as switched off.
    ''' </summary>
    Public Property ΑυτόματηΔιόρθωσηΕλληνικών As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑυτόματηΔιόρθωσηΕλληνικών", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΑυτόματηΔιόρθωσηΕλληνικών", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΕνεργοποίησηΩςPrinterServerΠαραστατικών As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕνεργοποίησηΩςPrinterServerΠαραστατικών", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΕνεργοποίησηΩςPrinterServerΠαραστατικών", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΛογιστικοποίησηΕως As Date
        Get
            ' The reader returns Nothing for a missing, DBNull or unconvertible value, and CType
            ' turns that into the default Date value. Callers have to test for that default rather
            ' than for Nothing.
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΛογιστικοποίησηΕως", appParamsClass.Τύπος.dateType), Date)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΛογιστικοποίησηΕως", value, appParamsClass.Τύπος.dateType)
        End Set
    End Property

    Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΕλεγχοςΥπολοίπουΕίδους As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕλεγχοςΥπολοίπουΕίδους", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΕλεγχοςΥπολοίπουΕίδους", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΕλεγχοςΥπολοίπουΠαρτίδας As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕλεγχοςΥπολοίπουΠαρτίδας", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΕλεγχοςΥπολοίπουΠαρτίδας", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΕλεγχοςΗμερομηνίαςΠαρτίδας As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕλεγχοςΗμερομηνίαςΠαρτίδας", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΕλεγχοςΗμερομηνίαςΠαρτίδας", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΕλεγχοςΥπολοίπουΣΝ As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕλεγχοςΥπολοίπουΣΝ", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΕλεγχοςΥπολοίπουΣΝ", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΕλεγχοςΥπολοίπουΣυναλ As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕλεγχοςΥπολοίπουΣυναλ", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΕλεγχοςΥπολοίπουΣυναλ", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Integer
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού", appParamsClass.Τύπος.integerType), Integer)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού", value, appParamsClass.Τύπος.integerType)
        End Set
    End Property

    Public Property ΔιαχωριστικόΛογαριασμώνΛογιστικής As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔιαχωριστικόΛογαριασμώνΛογιστικής", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΔιαχωριστικόΛογαριασμώνΛογιστικής", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΑρθραΚαιΑπόΤαΑκυρωμένα As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑρθραΚαιΑπόΤαΑκυρωμένα", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΑρθραΚαιΑπόΤαΑκυρωμένα", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΟχιΕλληνικάΣτονΚωδικόΕίδους As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΟχιΕλληνικάΣτονΚωδικόΕίδους", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΟχιΕλληνικάΣτονΚωδικόΕίδους", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΤιμοκαταλόγων As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΤιμοκαταλόγων", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΤιμοκαταλόγων", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΚρατήσεων As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΚρατήσεων", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΚρατήσεων", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΠεριγραφήΜονΜέτρησης As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠεριγραφήΜονΜέτρησης", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΠεριγραφήΜονΜέτρησης", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΧρήσηΑυτοκινήτων As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΑυτοκινήτων", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΑυτοκινήτων", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΣειριακών As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΣειριακών", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΣειριακών", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΠαρτίδων As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΠαρτίδων", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΠαρτίδων", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηWiFiΜετρήσεων As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηWiFiΜετρήσεων", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηWiFiΜετρήσεων", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΕιδώνDropDown As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΕιδώνDropDown", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΕιδώνDropDown", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΤιμήΠόντου As Decimal
        Get
            ' The reader's fallback here is the Integer 0 boxed as Object. CType converts it to
            ' 0D, so an unset value reads as zero.
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤιμήΠόντου", appParamsClass.Τύπος.decimalType), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("ΤιμήΠόντου", value, appParamsClass.Τύπος.decimalType)
        End Set
    End Property

    Public Property DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΠοσοστόΈκπτωσηςΣεΠόντους As Decimal
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠοσοστόΈκπτωσηςΣεΠόντους", appParamsClass.Τύπος.decimalType), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("ΠοσοστόΈκπτωσηςΣεΠόντους", value, appParamsClass.Τύπος.decimalType)
        End Set
    End Property

    Public Property ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property ΑΦΜΚωδικόςΕισόδου As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΦΜΚωδικόςΕισόδου", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΑΦΜΚωδικόςΕισόδου", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΑΦΜΚωδικόςΧρήστη As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΦΜΚωδικόςΧρήστη", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΑΦΜΚωδικόςΧρήστη", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΑΦΜΜας As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑΦΜΜας", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΑΦΜΜας", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΕντολήΥπολογισμούΠόντωνSQLfileName As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕντολήΥπολογισμούΠόντωνSQLfileName", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΕντολήΥπολογισμούΠόντωνSQLfileName", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property ΕίδοςΓιαΠόντους As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕίδοςΓιαΠόντους", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΕίδοςΓιαΠόντους", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property ΚωδΠαραστατικούΕξαργύρωσηςΠόντων As Guid
        Get
            Dim tmp As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚωδΠαραστατικούΕξαργύρωσηςΠόντων", appParamsClass.Τύπος.guidType)
            If tmp Is Nothing Then Return Nothing Else Return CType(tmp, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΚωδΠαραστατικούΕξαργύρωσηςΠόντων", value, appParamsClass.Τύπος.guidType)
        End Set
    End Property

    Public Property email_serverSMTP As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("email_serverSMTP", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("email_serverSMTP", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property email_user As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("email_user", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("email_user", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property email_password As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("email_password", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("email_password", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

    Public Property email_enableSSL As Boolean
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("email_enableSSL", appParamsClass.Τύπος.booleanType), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("email_enableSSL", value, appParamsClass.Τύπος.booleanType)
        End Set
    End Property

    Public Property Teltevia_wc As String
        Get
            Return CType(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Teltevia_wc", appParamsClass.Τύπος.stringType), String)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Teltevia_wc", value, appParamsClass.Τύπος.stringType)
        End Set
    End Property

#Region "FUNCTIONS"

    ''' <summary>
    ''' Central reader behind every property getter. It never raises: each type has its own Try
    ''' returning a typed fallback (False, Nothing, 0, "" or 0), and a missing row or column returns
    ''' the same fallbacks. A deleted current row also falls into the per-type Catch, because
    ''' reading a deleted row's field throws.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(ByVal Column As String, ΤυποςΔεδομενων As appParamsClass.Τύπος) As Object
        Try
            ' This check handles both the constructors leaving dr Nothing and a query result
            ' without this column. Either case takes the fallback branch below instead of throwing
            ' on the indexer.
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(Column) Then
                Select Case ΤυποςΔεδομενων
                    Case appParamsClass.Τύπος.booleanType
                        Try
                            ' CType follows Visual Basic conversion rules, so a bit column
                            ' converts directly. DBNull cannot convert to Boolean, so it lands in
                            ' the Catch and yields False.
                            Return CType(dr(Column), Boolean)
                        Catch
                            Return False
                        End Try
                    Case appParamsClass.Τύπος.dateType
                        Try
                            ' On failure the function returns Nothing as Object. The Date property
                            ' then converts that to the default Date, not to an error.
                            Return CType(dr(Column), Date)
                        Catch
                            Return Nothing
                        End Try
                    Case appParamsClass.Τύπος.guidType
                        Try
                            ' DBNull.ToString is an empty string, so this sends DBNull to the
                            ' Nothing result. A real value is returned still boxed, and the
                            ' property casts it to Guid.
                            If dr(Column).ToString <> "" Then
                                Return dr(Column)
                            Else
                                Return Nothing
                            End If
                        Catch
                            Return Nothing
                        End Try
                    Case appParamsClass.Τύπος.integerType
                        Try
                            ' CType converts compatible numerics and numeric text, for example a
                            ' stored "12" reads as 12. DBNull or non-numeric text falls to the
                            ' Catch and yields 0.
                            Return CType(dr(Column), Integer)
                        Catch
                            Return 0
                        End Try
                    Case appParamsClass.Τύπος.stringType
                        Try
                            ' DBNull cannot convert to String under CType, so an empty column
                            ' returns "" from the Catch. Non-string columns such as numbers are
                            ' converted to their text form.
                            Return CType(dr(Column), String)
                        Catch
                            Return ""
                        End Try
                    Case appParamsClass.Τύπος.decimalType
                        Try
                            ' Returns 0 as a boxed Integer on failure, which the Decimal property
                            ' converts back to 0D.
                            Return CType(dr(Column), Decimal)
                        Catch
                            Return 0
                        End Try
                    ' Reached only by a Τύπος value outside the six declared members. It shows a
                    ' message box and returns Nothing.
                    Case Else
                        MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
                        Return Nothing
                End Select
            Else
                ' Fallbacks used when there is no current row or the column is absent. They match
                ' the per-type Catch values above, so callers see the same result for "no row",
                ' "no column" and "unreadable value".
                Select Case ΤυποςΔεδομενων
                    Case appParamsClass.Τύπος.booleanType
                        Return False
                    Case appParamsClass.Τύπος.dateType
                        Return Nothing
                    ' Nothing here becomes Guid.Empty once the Guid property handles it.
                    Case appParamsClass.Τύπος.guidType
                        Return Nothing
                    Case appParamsClass.Τύπος.integerType
                        Return 0
                    Case appParamsClass.Τύπος.stringType
                        Return ""
                    Case appParamsClass.Τύπος.decimalType
                        Return 0
                    Case Else
                        MsgBox(String.Format("Το πεδίο {0} είναι άγνωστο (τύπος {1}).", Column, ΤυποςΔεδομενων))
                        Return Nothing
                End Select
            End If

        Catch ex As Exception
            ' Covers anything the row and column checks themselves raise. The user sees the
            ' message, and the typed property converts Nothing to its default.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Central writer behind every property setter. It changes only the in-memory DataRow, so
    ''' nothing reaches the database until Αποθηκευση. It needs a current row, either loaded by a
    ''' constructor or started by ΝεαΕγγραφηΕναρξη, because it dereferences dr without a Nothing
    ''' check.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(ByVal Column As String, ByVal Val As Object, ΤυποςΔεδομενων As appParamsClass.Τύπος)
        ' Unlike the reader, a missing column is not silent here. It shows a message box and
        ' leaves the row unchanged.
        If dr.Table.Columns.Contains(Column) Then
            Select Case ΤυποςΔεδομενων
                Case appParamsClass.Τύπος.booleanType
                    ' DirectCast needs the boxed value to be exactly the named type, with no
                    ' conversion. This works because each property passes its own typed value
                    ' together with the matching Τύπος member. Passing, for example, an Integer
                    ' with booleanType would throw InvalidCastException.
                    dr(Column) = DirectCast(Val, Boolean)
                Case appParamsClass.Τύπος.dateType
                    dr(Column) = DirectCast(Val, Date)
                Case appParamsClass.Τύπος.guidType
                    dr(Column) = DirectCast(Val, Guid)
                Case appParamsClass.Τύπος.integerType
                    dr(Column) = DirectCast(Val, Integer)
                Case appParamsClass.Τύπος.stringType
                    ' DirectCast of a Nothing string succeeds, so a setter given Nothing writes
                    ' that Nothing into the row.
                    dr(Column) = DirectCast(Val, String)
                Case appParamsClass.Τύπος.decimalType
                    dr(Column) = DirectCast(Val, Decimal)
                Case Else

            End Select
        Else
            ' The message reuses the wording for an unknown type, but this branch is reached when
            ' the column is not in the loaded table.
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If
    End Sub

    ''' <summary>
    ''' Points dr at a new detached row with the loaded table's columns, so the property setters
    ''' fill it before ΝεαΕγγραφηΤελος attaches it. Until then, getters read the new row's unset
    ''' columns through the usual fallbacks. If no table loaded, Tables(0) throws, a message box
    ''' appears and dr keeps its previous row.
    ''' </summary>
    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            dr = ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Attaches the row started by ΝεαΕγγραφηΕναρξη to the table as an added row, which Αποθηκευση
    ''' later inserts. Returns False without a message if the add fails.
    ''' </summary>
    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ' Rows.Add throws if this row already belongs to a table. A second call for the same
            ' row, or a call without first starting a new row, therefore returns False.
            ds.Tables(0).Rows.Add(dr)
            Return True
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends every pending change in the DataSet to the database through the builder's commands:
    ''' added rows as inserts, modified rows as updates, deleted rows as deletes. Returns True on
    ''' success. On any failure it shows the full exception and returns False.
    ''' </summary>
    Public Function Αποθηκευση() As Boolean
        Try
            ' da.Update(ds) writes the table named "Table", which is the name Fill gave the loaded
            ' table. The builder can only produce update and delete commands when the select
            ' returns a primary key or unique column. The adapter opens and closes the closed
            ' connection itself.
            da.Update(ds)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the row count of the loaded table as a boxed Integer, or 0 when no table loaded.
    ''' </summary>
    Public Function ΠληθοςΕγγραφων() As Object
        Try
            ' Rows.Count includes rows marked deleted until Αποθηκευση accepts the changes.
            ' Deleting the current row therefore leaves this count unchanged until the save.
            Return ds.Tables(0).Rows.Count
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Marks the current row for deletion; the database delete happens only at the next Αποθηκευση.
    ''' A row that was added and never saved is removed from the table outright. Errors, for example
    ''' from a Nothing dr, are shown in a message box.
    ''' </summary>
    Public Sub ΔιαγραφήΤρέχουσαςΕγγραφής() 'Delete Row
        Try
            ' dr still refers to the deleted row afterwards. Getters then fall back to their typed
            ' defaults, because reading a deleted row's fields throws and is caught.
            dr.Delete()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

End Class
