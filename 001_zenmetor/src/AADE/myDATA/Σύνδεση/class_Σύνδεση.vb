' Loads one row from ΑΑΔΕ_ΓενικέςΠαράμετροι when constructed, and every property reads from that
' row. Its POSTTest and GETTest flags each choose between test and regular credentials and base
' URLs from settings, one flag for sending and one for fetching. The SQL helper is created before
' the constructor body runs, and Dispose releases it.
Imports zenmetor.ΑΑΔΕ
Namespace ΑΑΔΕ.myDATA.Σύνδεση
Public Class Σύνδεση
    Implements IDisposable

    ''' <summary>
    ''' A field initializer, so it runs before the constructor body that queries through it.
    ''' </summary>
    Dim cl_sql As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
    Dim _rowΓενΠαραμ As DataRow

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Only the SQL helper is released; the cached row stays in memory.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then   '' if we are disposing explicitly
            '' Dispose Of all managed resources
            If cl_sql IsNot Nothing Then
                Me.cl_sql.Dispose() : Me.cl_sql = Nothing
            End If
        End If
    End Sub
    Public Sub New()
        ' With no ORDER BY, "top 1" takes whichever row the server returns. An empty table makes
        ' Rows(0) throw, so construction fails.
        Using dset As DataSet = cl_sql.SelectRows_ToDataset_ΜεΕνανΠίνακα("Select top 1 * from  ΑΑΔΕ_ΓενικέςΠαράμετροι")
            _rowΓενΠαραμ = dset.Tables(0).Rows(0)
        End Using
    End Sub
    ''' <summary>
    ''' If the column cannot be read or converted, this falls back to True, so test URLs and test
    ''' credentials are used.
    ''' </summary>
    ReadOnly Property _POSTTest As Boolean
        Get
            Try
                Return _rowΓενΠαραμ("POSTTest")
            Catch ex As Exception
                Return True
            End Try
        End Get
    End Property
    Private ReadOnly Property _GETTest As Boolean
        Get
            Try
                Return _rowΓενΠαραμ("GETTest")
            Catch ex As Exception
                Return True
            End Try
        End Get
    End Property
    ''' <summary>
    ''' The GET and POST choices are independent. For example, GETTest False and POSTTest True gives
    ''' the regular user for fetching and the test user for sending.
    ''' </summary>
    ReadOnly Property _Χρήστης_ΓιαGET_κανονικοςΗΓιαTest As String
        Get
            If _GETTest Then
                Return _rowΓενΠαραμ("ΧρήστηςTest")
            Else
                Return _rowΓενΠαραμ("Χρήστης")
            End If
        End Get
    End Property

    ReadOnly Property _Χρήστης_ΓιαPOST_κανονικοςΗΓιαTest As String
        Get
            If _POSTTest Then
                Return _rowΓενΠαραμ("ΧρήστηςTest")
            Else
                Return _rowΓενΠαραμ("Χρήστης")
            End If
        End Get
    End Property

    ReadOnly Property _Κωδικός_ΓιαGET_κανονικοςΗΓιαTest As String
        Get
            If _GETTest Then
                Return _rowΓενΠαραμ("ΚωδικόςTest")
            Else
                Return _rowΓενΠαραμ("Κωδικός")
            End If
        End Get
    End Property

    ReadOnly Property _Κωδικός_ΓιαPOST_κανονικοςΗΓιαTest As String
        Get
            If _POSTTest Then
                ΑΑΔΕ.βοηθηματα.ΑρχείοΚαταγραφής.ΑρχείοΚαταγραφής.γραψε("", False, True)
                Return _rowΓενΠαραμ("ΚωδικόςTest")
            Else
                Return _rowΓενΠαραμ("Κωδικός")
            End If
        End Get
    End Property

    ''' <summary>
    ''' Appends the endpoint name and "?" to the configured base URL, so query parameters can
    ''' follow.
    ''' </summary>
    ReadOnly Property urlPOST_SendInvoices As String
        Get
            If _POSTTest Then
                Return My.Settings.myDATAUrlTest & "SendInvoices?"
            Else
                Return My.Settings.myDATAUrl & "SendInvoices?"
            End If
        End Get
    End Property

    ''' <summary>
    ''' As the Default property, an instance can be indexed with a mark. For example, x("123") gives
    ''' the base URL followed by CancelInvoice?mark=123, with the mark inserted unencoded.
    ''' </summary>
    Default ReadOnly Property urlPOST_CancelInvoice(mark As String) As String
        Get
            If _POSTTest Then
                Return My.Settings.myDATAUrlTest & "CancelInvoice?mark=" & mark
            Else
                Return My.Settings.myDATAUrl & "CancelInvoice?mark=" & mark
            End If
        End Get
    End Property


    ''' <summary>
    ''' The mark is concatenated as given, and GETTest alone chooses the test or regular base URL.
    ''' </summary>
    ReadOnly Property urlGET_RequestDocs(αποΜΑΡΚκαιΜετα As String) As String
        Get
            If _GETTest Then
                Return My.Settings.myDATAUrlTest & "RequestDocs?mark=" & αποΜΑΡΚκαιΜετα
            Else
                Return My.Settings.myDATAUrl & "RequestDocs?mark=" & αποΜΑΡΚκαιΜετα

            End If
        End Get
    End Property

    ReadOnly Property urlGET_RequestTransmittedDocs(αποΜΑΡΚκαιΜετα As String) As String
        Get
            If _GETTest Then
                Return My.Settings.myDATAUrlTest & "RequestTransmittedDocs?mark=" & αποΜΑΡΚκαιΜετα
            Else
                Return My.Settings.myDATAUrl & "RequestTransmittedDocs?mark=" & αποΜΑΡΚκαιΜετα

            End If
        End Get
    End Property

End Class
End Namespace
