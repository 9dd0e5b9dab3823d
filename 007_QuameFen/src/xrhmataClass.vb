Imports System.Data.SqlClient
Imports System.Data


''' <summary>
''' Loads rows from the table named by Πινακας into a DataSet once, in the constructor, and keeps
''' the first row as the current row dr. The properties read and write columns of dr through the two
''' helper methods. Edits reach the database only when Αποθηκευση calls da.Update, which relies on
''' the command builder that Φερε_Dataset binds to the adapter.
''' </summary>
Public Class xrhmataClass
    Implements IDisposable

    ''' <summary>
    ''' Holds the full exception text from a failed load and stays empty after a successful one. The
    ''' constructors never throw on a load failure, so callers can check this field after
    ''' construction.
    ''' </summary>
    Public ΛαθοςΣτοΦορτωμαDataset As String = ""

    Private ds As DataSet
    Private dr As DataRow
    Private dt As DataTable
    ''' <summary>
    ''' The adapter is shared by loading and saving; its SelectCommand is replaced on each load, and
    ''' Update later reuses the same adapter.
    ''' </summary>
    Private da As New SqlDataAdapter
    ''' <summary>
    ''' Replaced in Φερε_Dataset by a builder attached to da, so Update can derive insert, update
    ''' and delete commands from the current select.
    ''' </summary>
    Private builder As New SqlCommandBuilder
    Private cn As New SqlConnection
    ''' <summary>
    ''' Inserted directly into every SELECT text built by the constructors.
    ''' </summary>
    Private Const Πινακας As String = "Χρήματα"
    'ή ![ΧΡΗΜΑΤΑ] or [ΧΡΗΜΑΤΑ] for table name with spaces

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs the managed cleanup, then tells the garbage collector no finalizer call is needed
        ' for this instance.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    'This code added by Visual Basic to correctly implement the disposable pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Only the managed path does anything. Checking the state avoids closing a connection that
        ' is not open, and each member set to Nothing is skipped by a second Dispose call.
        If disposing Then
            ' we need to check the connection state before asking it to close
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


#Region "Δημιουργία-Καταστροφή"
    ''' <summary>
    ''' Loads every row of the table. The current row becomes the first row returned, or Nothing
    ''' when the table is empty or the load failed; setters then throw, and getters show a message
    ''' box and return their type's default.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0}", Πινακας))
        ' Tables(0) always exists here, because a failed load adds an empty table. A failure
        ' therefore gives a row count of 0 and leaves dr as Nothing.
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows.Item(0)
        Else
            dr = Nothing
        End If
    End Sub

    Public Sub New(ByVal ConnectionString As String, ByVal id As Object)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where id = @id", Πινακας), id.ToString)
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows.Item(0)
        Else
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Φερε εγγραφή από τον πίνακα (πίνακας=[ΧΡΗΜΑΤΑ] or ΧΡΗΜΑΤΑ σε περίπτωση κενού)
    ''' </summary>
    ''' <param name="ConnectionString"></param>
    ''' <param name="Where"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ConnectionString As String, ByVal Where As String)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0} where {1}", Πινακας, Where))
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows.Item(0)
        Else
            dr = Nothing
        End If
    End Sub
#End Region


#Region "Lowlevel Στρώμα"

    ' Την αποκτάς και την πετάς
    Private Sub Φερε_Dataset(ByVal sq As String, Optional ByVal idParam As Object = Nothing)
        ' Each call makes a new DataSet and SelectCommand on the shared connection and rebuilds
        ' the builder, so later Update commands match the latest select. On any failure the error
        ' text is kept and an empty table is added if none was filled, so every later use of
        ' Tables(0) finds a table.
        Try
            ds = New DataSet
            da.SelectCommand = New SqlCommand(sq, cn)
            If idParam IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@id", idParam)
            builder = New SqlCommandBuilder(da)
            ' Because the connection is opened here, Fill leaves it open. The second Try closes it
            ' after both success and failure, and ignores any error from closing.
            cn.Open()
            da.Fill(ds)
        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
            ' For example, if Open fails, no table was filled, so an empty one is added.
            If ds.Tables.Count = 0 Then ds.Tables.Add(New DataTable)
        End Try
        Try
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picks the conversion used by both field helpers. When reading fails, the defaults are False
    ''' for boolean, Nothing for date and guid, 0 for integer and decimal, and "" for string.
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
    ''' Converts the current row's column to the requested type. A missing column returns that
    ''' type's default silently, and so does a failed conversion through the inner Try. For example,
    ''' a DBNull in an integer column throws while being assigned to the Integer local, and 0 is
    ''' returned.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(ByVal Column As String, ByVal ΤυποςΔεδομενων As Τύπος) As Object
        Try

            If dr.Table.Columns.Contains(Column) Then
                Select Case ΤυποςΔεδομενων

                    Case Τύπος.booleanType
                        Try
                            ' dr(Column) is an Object, so assigning it to a typed local converts
                            ' it at run time, and that conversion is what throws on DBNull or on a
                            ' value of the wrong kind.
                            Dim ReturnValue As Boolean = dr(Column)
                            Return ReturnValue
                        Catch ex As Exception
                            Return False
                        End Try

                    Case Τύπος.dateType
                        Try
                            Dim ReturnValue As Date = dr(Column)
                            Return ReturnValue
                        Catch ex As Exception
                            Return Nothing
                        End Try

                    Case Τύπος.guidType
                        Try
                            ' DBNull.ToString gives an empty string, so a null column returns
                            ' Nothing. Otherwise the raw field object is returned unconverted, and
                            ' the property getter casts it.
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
                            Dim ReturnValue As Integer = dr(Column)
                            Return ReturnValue
                        Catch ex As Exception
                            Return 0
                        End Try

                    Case Τύπος.stringType
                        Try
                            Dim ReturnValue As String = dr(Column)
                            Return ReturnValue
                        Catch ex As Exception
                            Return ""
                        End Try

                    Case Τύπος.decimalType
                        Try
                            Dim ReturnValue As Decimal = dr(Column)
                            Return ReturnValue
                        Catch ex As Exception
                            Return 0
                        End Try

                    ' Reached only when an integer outside 0 to 5 is cast to Τύπος.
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
            ' Reached mainly when dr is Nothing, because dr.Table then throws before any per-type
            ' Try.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes Val into the current row. DirectCast needs the boxed value to be exactly the named
    ''' type; for example, a boxed Integer passed with decimalType throws InvalidCastException.
    ''' Exceptions are not caught here, so they reach the setter's caller. A missing column only
    ''' shows a message, and nothing is stored until Αποθηκευση.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(ByVal Column As String, ByVal Val As Object, ByVal ΤυποςΔεδομενων As Τύπος)
        If dr.Table.Columns.Contains(Column) Then
            Select Case ΤυποςΔεδομενων

                Case Τύπος.booleanType
                    dr(Column) = DirectCast(Val, Boolean)

                Case Τύπος.dateType
                    dr(Column) = DirectCast(Val, Date)

                Case Τύπος.guidType
                    dr(Column) = CType(Val, Guid)

                Case Τύπος.integerType
                    dr(Column) = DirectCast(Val, Integer)

                Case Τύπος.stringType
                    dr(Column) = DirectCast(Val, String)

                Case Τύπος.decimalType
                    dr(Column) = DirectCast(Val, Decimal)

            End Select

        Else
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If

    End Sub

    ' ΝΕΑ ΕΓΓΡΑΦΗ
    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            ' NewRow creates a detached row with the table's columns and makes it current, so the
            ' setters fill it. It is not part of the table until ΝεαΕγγραφηΤελος.
            dr = ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ' Adding the row marks it as Added, so the next Αποθηκευση inserts it. Adding the same
            ' row a second time throws and returns False.
            ds.Tables(0).Rows.Add(dr)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region


#Region "Session Στρωμα"
    'Επιστρέφει DataTable με ό,τι παίρνει
    Public Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            ' Returns the table held by the DataSet itself, so edits made through it are also
            ' saved by Αποθηκευση.
            Return ds.Tables(0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function Αποθηκευση() As Boolean
        Try
            ' Update opens the closed connection itself and sends each Added, Modified and Deleted
            ' row. The builder can only generate update and delete commands when the select
            ' returns a primary key or unique column; otherwise this throws, and the error is
            ' shown and False returned.
            Me.da.Update(ds)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    'Επιστρέφει Ολικά Εγγραφής
    Public Function ΠληθοςΕγγραφων()
        Try
            ' The count includes rows marked Deleted until they are saved, and excludes a row
            ' created by ΝεαΕγγραφηΕναρξη until it is added.
            Return ds.Tables(0).Rows.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Sub ΔιαγραφήΤρέχουσαςΕγγραφής()
        Try
            ' An unchanged or modified row is marked Deleted and removed from the database by the
            ' next Αποθηκευση, while an Added row is dropped at once. dr still points at the row,
            ' and reading a deleted row's fields fails inside the getter's Try, so the properties
            ' return defaults.
            dr.Delete()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
        End Try
    End Sub
#End Region


#Region "Properties"
    Public Property id As Guid
        Get
            ' The helper gives either a boxed Guid or Nothing. Returning Nothing as a Guid yields
            ' Guid.Empty, so a null or missing id reads as Guid.Empty.
            Dim fieldValue = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", Τύπος.guidType)
            If fieldValue Is Nothing Then
                Return Nothing
            Else
                Return CType(fieldValue, Guid)
            End If
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("id", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΣτοιχείαΕκδότη As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΣτοιχείαΕκδότη", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΣτοιχείαΕκδότη", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΗμερομηνίαΕκδοσης As Date
        Get
            ' A failed read returns Nothing, which becomes Date's default value of midnight on 1
            ' January of year 1.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΕκδοσης", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΕκδοσης", value, Τύπος.dateType)
        End Set
    End Property

    Public Property ΗμερομηνίαΛήξης As Date
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΛήξης", Τύπος.dateType)
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΛήξης", value, Τύπος.dateType)
        End Set
    End Property

    Public Property Αριθμός As String
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αριθμός", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Αριθμός", value, Τύπος.stringType)
        End Set
    End Property

    Public Property Τράπεζας As Guid
        Get
            Dim fieldValue = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Τράπεζας", Τύπος.guidType)
            If fieldValue Is Nothing Then
                Return Nothing
            Else
                Return CType(fieldValue, Guid)
            End If
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("Τράπεζας", value, Τύπος.guidType)
        End Set
    End Property

    Public Property Αξία As Decimal
        Get
            ' The helper's 0 default is a boxed Integer, which the return converts to Decimal.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αξία", Τύπος.decimalType)
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("Αξία", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property ΕκδότηςGUID As Guid
        Get
            Dim fieldValue = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΕκδότηςGUID", Τύπος.guidType)
            If fieldValue Is Nothing Then
                Return Nothing
            Else
                Return CType(fieldValue, Guid)
            End If
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΕκδότηςGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΚατάστασηGUID As Guid
        Get
            Dim fieldValue = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΚατάστασηGUID", Τύπος.guidType)
            If fieldValue Is Nothing Then
                Return Nothing
            Else
                Return CType(fieldValue, Guid)
            End If
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΚατάστασηGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΧρήματαΕίδοςGUID As Guid
        Get
            Dim fieldValue = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήματαΕίδοςGUID", Τύπος.guidType)
            If fieldValue Is Nothing Then
                Return Nothing
            Else
                Return CType(fieldValue, Guid)
            End If
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΧρήματαΕίδοςGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΤράπεζαςGUID As Guid
        Get
            Dim fieldValue = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤράπεζαςGUID", Τύπος.guidType)
            If fieldValue Is Nothing Then
                Return Nothing
            Else
                Return CType(fieldValue, Guid)
            End If
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΤράπεζαςGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΤίποταΕίσπραξηΠληρωμή As Integer
        Get
            ' A null or unconvertible value reads as 0.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤίποταΕίσπραξηΠληρωμή", Τύπος.integerType)
        End Get
        Set(ByVal value As Integer)
            Γραψε_ΣεΠεδιο("ΤίποταΕίσπραξηΠληρωμή", value, Τύπος.integerType)
        End Set
    End Property

    Public Property ΔικήΜας As Boolean
        Get
            ' A DBNull fails the Boolean conversion, so a null column reads as False.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΔικήΜας", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("ΔικήΜας", value, Τύπος.booleanType)
        End Set
    End Property

    Public Property Εξοφλημένο As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Εξοφλημένο", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Εξοφλημένο", value, Τύπος.booleanType)
        End Set
    End Property

    Public Property Ακυρωμένο As Boolean
        Get
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Ακυρωμένο", Τύπος.booleanType)
        End Get
        Set(ByVal value As Boolean)
            Γραψε_ΣεΠεδιο("Ακυρωμένο", value, Τύπος.booleanType)
        End Set
    End Property

    Public Property ψηφιοποιημένοΑρχείο As String
        Get
            ' Converting DBNull to String throws, so a null column reads as "" rather than
            ' Nothing.
            Return Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ψηφιοποιημένοΑρχείο", Τύπος.stringType)
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ψηφιοποιημένοΑρχείο", value, Τύπος.stringType)
        End Set
    End Property
#End Region


End Class
