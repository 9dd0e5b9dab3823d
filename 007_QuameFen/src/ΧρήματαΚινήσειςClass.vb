Imports System.Data.Sql
Imports System.Data.SqlClient

''' <summary>
''' Wraps the ΧρήματαΚινήσεις table as a DataSet held in memory: a constructor loads rows, the typed
''' properties read and write the current row dr, and Αποθηκευση sends the collected changes back
''' through the adapter.
''' </summary>
Public Class ΧρήματαΚινήσειςClass
    Implements IDisposable
    ''' <summary>
    ''' Picks the conversion and fallback value that the field read helper uses, and the cast that
    ''' the write helper applies.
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
    ''' Stays empty unless loading throws. If it does, this holds the full exception text, and the
    ''' DataSet is left with one empty table so the rest of the class still finds Tables(0).
    ''' </summary>
    Public ΛαθοςΣτοΦορτωμαDataset As String = ""

    Dim ds As DataSet
    ''' <summary>
    ''' The current row: the first loaded row, Nothing when the query returned none, or the detached
    ''' row created by ΝεαΕγγραφηΕναρξη.
    ''' </summary>
    Dim dr As DataRow
    Dim dt As DataTable
    Dim da As New SqlDataAdapter
    ''' <summary>
    ''' Once Φερε_Dataset attaches it to da, it generates the INSERT, UPDATE and DELETE commands
    ''' that da.Update uses in Αποθηκευση.
    ''' </summary>
    Dim builder As New SqlCommandBuilder
    Dim cn As New SqlConnection

    ''' <summary>
    ''' The table named in every SELECT the constructors build.
    ''' </summary>
    Const Πινακας As String = "ΧρήματαΚινήσεις"

#Region "IDisposable "

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False nothing is released. With True the connection is closed if still
        ' open, and the table, adapter and DataSet are disposed and set to Nothing, so later
        ' members that touch them find Nothing.
        If disposing Then
            If cn.State = ConnectionState.Open Then cn.Close()
            ' Απελευθερωσε τους άλλους πόρους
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
    ''' Loads every row of the table and makes the first one current. With no rows dr is Nothing, so
    ''' property getters show a message and return defaults, and setters throw, until
    ''' ΝεαΕγγραφηΕναρξη supplies a row.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String)
        cn = New SqlConnection(ConnectionString)
        Φερε_Dataset(String.Format("Select * from {0}", ΧρήματαΚινήσειςClass.Πινακας))
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If

    End Sub

    Public Sub New(ByVal ConnectionString As String, ByVal id As Object)
        cn = New SqlConnection(ConnectionString)
        ' The id is quoted as a text literal with each single quote doubled, so ab'c becomes
        ' 'ab''c'; if several rows match, only the first becomes current.
        Dim sq As String = String.Format("Select * from {0} where id ='{1}'", ΧρήματαΚινήσειςClass.Πινακας, id.ToString.Replace("'", "''"))
        Φερε_Dataset(sq)
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

    Public Sub New(ByVal ConnectionString As String, ByVal Where As String)
        cn = New SqlConnection(ConnectionString)
        ' The Where text goes in verbatim after "where", so the caller writes the whole SQL
        ' condition, including any quoting.
        Dim sq As String = String.Format("Select * from {0} where {1}", ΧρήματαΚινήσειςClass.Πινακας, Where)
        Φερε_Dataset(sq)
        If ds.Tables(0).Rows.Count > 0 Then
            dr = ds.Tables(0).Rows(0)
        Else
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Each call replaces ds with a fresh DataSet and rebinds the adapter and command builder to
    ''' the new SELECT. The connection is opened explicitly and closed again in the second Try, so
    ''' it does not stay open between calls.
    ''' </summary>
    Private Sub Φερε_Dataset(ByVal sq As String)
        Try
            ds = New DataSet
            da.SelectCommand = New SqlCommand(sq, cn)
            builder = New SqlCommandBuilder(da)
            cn.Open()
            da.Fill(ds)
        Catch ex As Exception
            ΛαθοςΣτοΦορτωμαDataset = ex.ToString
            ' After a failed fill the DataSet may have no table. Adding an empty one keeps every
            ' later ds.Tables(0) access valid, so callers see zero rows rather than an exception.
            If ds.Tables.Count = 0 Then ds.Tables.Add()
        End Try
        Try
            ' Kept in its own Try after the load so it runs on success and failure alike, and so
            ' an error while closing cannot replace the load error already recorded.
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the DataSet's own table, so edits made through it are saved by Αποθηκευση; Nothing
    ''' comes back only once ds is gone, as after Dispose.
    ''' </summary>
    Function ΦερεΓεμάτοDataTable() As DataTable
        Try
            Return ds.Tables(0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Property id As Guid
        Get
            Dim Val As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("id", Τύπος.guidType)
            ' An empty or DBNull column comes back as Nothing, which Return Nothing in a Guid
            ' property turns into Guid.Empty.
            If Val Is Nothing Then Return Nothing
            Return DirectCast(Val, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("id", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΠαραστατικόGUID As Guid
        Get
            Dim Val As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΠαραστατικόGUID", Τύπος.guidType)
            If Val Is Nothing Then Return Nothing
            Return DirectCast(Val, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΠαραστατικόGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΧρήματαGUID As Guid
        Get
            Dim Val As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρήματαGUID", Τύπος.guidType)
            If Val Is Nothing Then Return Nothing
            Return DirectCast(Val, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΧρήματαGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΗμερομηνίαΛήξης As Date
        Get
            ' A DBNull date fails the cast in the helper, which then returns Nothing, and
            ' CDate(Nothing) gives Date.MinValue.
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΗμερομηνίαΛήξης", Τύπος.dateType))
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("ΗμερομηνίαΛήξης", value, Τύπος.dateType)
        End Set
    End Property

    Public Property Αιτιολογία As String
        Get
            ' A DBNull text column reads as "" because the helper's cast throws and its fallback
            ' is returned.
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αιτιολογία", Τύπος.stringType))
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Αιτιολογία", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΑριθμόςΑξιογράφου As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑριθμόςΑξιογράφου", Τύπος.stringType))
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("ΑριθμόςΑξιογράφου", value, Τύπος.stringType)
        End Set
    End Property

    Public Property ΤράπεζαGUID As Guid
        Get
            Dim Val As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΤράπεζαGUID", Τύπος.guidType)
            If Val Is Nothing Then Return Nothing
            Return DirectCast(Val, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΤράπεζαGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property Αξία As Decimal
        Get
            ' DBNull or a value that cannot convert reads as 0 here.
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Αξία", Τύπος.decimalType))
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("Αξία", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property LastUpdate As Date
        Get
            Return CDate(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("LastUpdate", Τύπος.dateType))
        End Get
        Set(ByVal value As Date)
            Γραψε_ΣεΠεδιο("LastUpdate", value, Τύπος.dateType)
        End Set
    End Property

    Public Property ΧρΛογαριασμόςGUID As Guid
        Get
            Dim Val As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρΛογαριασμόςGUID", Τύπος.guidType)
            If Val Is Nothing Then Return Nothing
            Return DirectCast(Val, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΧρΛογαριασμόςGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΧρΛογαριασμόςΑπόGUID As Guid
        Get
            Dim Val As Object = Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΧρΛογαριασμόςΑπόGUID", Τύπος.guidType)
            If Val Is Nothing Then Return Nothing
            Return DirectCast(Val, Guid)
        End Get
        Set(ByVal value As Guid)
            Γραψε_ΣεΠεδιο("ΧρΛογαριασμόςΑπόGUID", value, Τύπος.guidType)
        End Set
    End Property

    Public Property ΑνεξόφλητηΑξία As Decimal
        Get
            Return CDec(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("ΑνεξόφλητηΑξία", Τύπος.decimalType))
        End Get
        Set(ByVal value As Decimal)
            Γραψε_ΣεΠεδιο("ΑνεξόφλητηΑξία", value, Τύπος.decimalType)
        End Set
    End Property

    Public Property Σχόλιο As String
        Get
            Return CStr(Φερε_ΤοΠεριεχόμενοΤουΠεδίου("Σχόλιο", Τύπος.stringType))
        End Get
        Set(ByVal value As String)
            Γραψε_ΣεΠεδιο("Σχόλιο", value, Τύπος.stringType)
        End Set
    End Property

    ''' <summary>
    ''' Reads one column of the current row converted to the requested type. A missing column or a
    ''' failed conversion returns the type's fallback (False, Nothing, 0 or ""), so callers do not
    ''' receive DBNull. Any other error, such as dr being Nothing, is shown in a message box and
    ''' Nothing is returned.
    ''' </summary>
    Private Function Φερε_ΤοΠεριεχόμενοΤουΠεδίου(ByVal Column As String, ByVal ΤυποςΔεδομενων As Τύπος) As Object
        Try
            If dr.Table.Columns.Contains(Column) Then
                Select Case ΤυποςΔεδομενων
                    Case Τύπος.booleanType
                        Try
                            Return CType(dr(Column), Boolean)
                        Catch x As Exception
                            Return False
                        End Try
                    Case Τύπος.dateType
                        Try
                            Return CType(dr(Column), Date)
                        Catch x As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.guidType
                        Try
                            ' DBNull turns into the empty string here, so a null column is
                            ' reported as Nothing; a present value is returned as stored, without
                            ' conversion.
                            If dr(Column).ToString() <> "" Then
                                Return dr(Column)
                            Else
                                Return Nothing
                            End If
                        Catch x As Exception
                            Return Nothing
                        End Try
                    Case Τύπος.integerType
                        Try
                            Return CType(dr(Column), Integer)
                        Catch X As Exception
                            Return 0
                        End Try
                    Case Τύπος.stringType
                        Try
                            Return CType(dr(Column), String)
                        Catch X As Exception
                            Return ""
                        End Try
                    Case Τύπος.decimalType
                        Try
                            Return CType(dr(Column), Decimal)
                        Catch X As Exception
                            Return 0
                        End Try
                    ' Reached only for a value outside the six enum members, all of which are
                    ' handled above.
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
            ' The typed getters turn this Nothing into their defaults (Guid.Empty, Date.MinValue
            ' or 0), while the string getters pass Nothing on.
            MsgBox(ex.Message.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes into the current row only; nothing reaches the database until Αποθηκευση. There is no
    ''' Try here, so a Nothing dr throws to the caller. DirectCast needs Val boxed as exactly the
    ''' named type, which each property setter supplies. A missing column shows a message and writes
    ''' nothing.
    ''' </summary>
    Private Sub Γραψε_ΣεΠεδιο(ByVal Column As String, ByVal Val As Object, ByVal ΤυποςΔεδομενων As Τύπος)
        If dr.Table.Columns.Contains(Column) Then
            Select Case ΤυποςΔεδομενων
                Case Τύπος.booleanType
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
            MsgBox(String.Format("Το πεδίο {0} είναι αγνώστου τύπου {1}.", Column, ΤυποςΔεδομενων))
        End If
    End Sub

    ''' <summary>
    ''' Starts a new record: the detached row gets the table's columns and becomes current, so the
    ''' properties can fill it. It joins the table only when ΝεαΕγγραφηΤελος adds it, and it is
    ''' saved by Αποθηκευση after that.
    ''' </summary>
    Public Sub ΝεαΕγγραφηΕναρξη()
        Try
            dr = ds.Tables(0).NewRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function ΝεαΕγγραφηΤελος() As Boolean
        Try
            ' Returns False when dr is Nothing, when dr is already in the table (as when
            ' ΝεαΕγγραφηΤελος runs twice without a new ΝεαΕγγραφηΕναρξη), or when the row breaks a
            ' table constraint.
            ds.Tables(0).Rows.Add(dr)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function Αποθηκευση() As Boolean
        Try
            ' Sends every added, modified and deleted row through the commands from the builder,
            ' and the adapter opens and closes the connection itself. On failure the exception is
            ' shown and False is returned.
            da.Update(ds)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    Public Function ΠληθοςΕγγραφων()
        Try
            ' Rows marked for deletion are counted too, until Αποθηκευση has sent them.
            Return ds.Tables(0).Rows.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Sub ΔιαγραφήΤρέχουσαςΕγγραφής()
        Try
            ' An existing row is only marked deleted here and is removed from the database by
            ' Αποθηκευση; a row added but not yet saved leaves the table at once. In both cases dr
            ' still points at it.
            dr.Delete()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
