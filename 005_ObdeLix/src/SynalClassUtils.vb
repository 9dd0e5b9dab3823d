Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.Linq
Imports System.Xml

''' <summary>
''' Groups the counterparty (Συναλλασσόμενοι) lookups used by the forms: code suggestion, duplicate
''' check, balances, picker dialogs, category resolution and the tax-id web lookup. Every database
''' read goes through mdlExecuteSql and the shared connection setting.
''' </summary>
Public Class SynalClassUtils
    Implements IDisposable
    ''' <summary>
    ''' Query helper built once in the constructor; all SQL in this class runs through it.
    ''' </summary>
    Private mdlExecuteSql As FensaRo.MdlExecuteSQL
    ''' <summary>
    ''' When True, ΓΓΠΣσεDataset writes failures to a file instead of showing a message box.
    ''' </summary>
    Dim _σιωπηλο As Boolean = False

    ''' <summary>
    ''' ConnStr is written into the application-wide setting before the helper is built, so the
    ''' helper classes created later in each method read the same connection string; the last
    ''' constructed instance sets it for every reader of that setting.
    ''' </summary>
    Public Sub New(ConnStr As String,Optional σιωπηλό As Boolean=False)
        My.Settings("evteno2ConnectionString") = ConnStr
        mdlExecuteSql = New FensaRo.MdlExecuteSQL(My.Settings.evteno2ConnectionString)
        _σιωπηλο =σιωπηλό
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal; Nothing becomes
    ''' an empty string through Convert.ToString.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns the input unchanged unless it ends in "?". Then the "?" is dropped, the rest is used
    ''' as a prefix, and the next free number is appended, zero-padded so the code reaches the
    ''' configured total length.
    ''' </summary>
    Function ΠροτασηΚωδικου(Me_ΚωδικόςTextEdit_EditValue As String) As String
        Try
            If Microsoft.VisualBasic.Right(Me_ΚωδικόςTextEdit_EditValue, 1) = "?" Then
                Dim μήκος As Integer = 0
                Try
                    ' Configured total code length; any failure reading it falls back to 5.
                    Using p As New GaltaRix.appParamsClass(My.Settings.evteno2ConnectionString)
                        μήκος = p.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ
                    End Using
                Catch ex As Exception
                    μήκος = 5
                End Try
                ' Strips the trailing "?"; an input of just "?" leaves an empty prefix.
                Me_ΚωδικόςTextEdit_EditValue = Mid$(Me_ΚωδικόςTextEdit_EditValue, 1, Me_ΚωδικόςTextEdit_EditValue.ToString.Length - 1)

                ' Lengths outside 3..15 return the bare prefix with no number appended.
                If μήκος < 3 Or μήκος > 15 Then Return Me_ΚωδικόςTextEdit_EditValue

                ' Example: prefix "AB" with length 6 gives Αρχή 3 and Διάφορα_ψηφία 4, so the
                ' pattern is "AB____" and the query reads 4 characters from position 3.
                Dim Αρχή As Integer = Me_ΚωδικόςTextEdit_EditValue.ToString.Length + 1
                Dim Διάφορα_ψηφία As Integer = μήκος - Αρχή + 1
                Dim Like_προυποθεση_διαφορα As String = ""
                For i As Integer = 1 To Διάφορα_ψηφία
                    Like_προυποθεση_διαφορα &= "_"
                Next

                ' Each "_" matches exactly one character, so only codes of the full target length
                ' with this prefix are counted. The suffix is compared as text with
                ' '9999999999999', and "+1" makes SQL Server convert the max suffix to a number,
                ' so a non-numeric suffix makes the query fail.
                Dim ΕντολήΓιαΕύρεσηΚαλύτερουΝέου = String.Format("select max(substring(Κωδικός,{0},{1})) +1 as ΝέοςΑριθμός from Συναλλασσόμενοι where substring(Κωδικός,{0},{1}) <= '9999999999999' and Κωδικός like '{2}{3}'", Αρχή, Διάφορα_ψηφία, SqlText(Me_ΚωδικόςTextEdit_EditValue), Like_προυποθεση_διαφορα)
                ' A failed query comes back as the passed fallback text "Error", which the next
                ' check turns into a warning and an empty value.
                Dim καλύτερος_αριθμός As String = mdlExecuteSql.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, ΕντολήΓιαΕύρεσηΚαλύτερουΝέου, False, "Error")

                If καλύτερος_αριθμός = "Error" Then
                    MsgBox("Δεν μπορεί να γίνει σίγουρη πρόταση νέου αριθμητικού κωδικού. Υπάρχει κωδικός ή κωδικοί που περιέχουν σύμβολα ή γράμματα.")
                    καλύτερος_αριθμός = ""
                End If

                ' No usable maximum counts as 0, so the first suggestion for a new prefix is 1.
                If καλύτερος_αριθμός = "" Then καλύτερος_αριθμός = "0"
                ' A value beyond the Integer range throws here, and the outer Catch then returns
                ' the prefix.
                Dim νέος_αριθμός As Integer = CInt(καλύτερος_αριθμός)

                Dim τελικός_νέος_αριθμητικός_κωδικός As String = ""
                Dim Ψηφία_προόδου As String = ""
                ' Builds a mask of one "0" per free digit. With mask "0000", 41 becomes "0041", so
                ' "AB?" becomes "AB0041". A number with more digits than the mask is not cut, so
                ' the code can exceed the configured length.
                For i As Integer = Αρχή To μήκος
                    Ψηφία_προόδου &= "0"
                Next
                τελικός_νέος_αριθμητικός_κωδικός = Format(νέος_αριθμός, Ψηφία_προόδου)
                Me_ΚωδικόςTextEdit_EditValue = Me_ΚωδικόςTextEdit_EditValue & τελικός_νέος_αριθμητικός_κωδικός

                Return Me_ΚωδικόςTextEdit_EditValue
            Else
                Return Me_ΚωδικόςTextEdit_EditValue
            End If
        Catch ex As Exception
            ' The parameter may already have lost its "?" by now, so a late failure returns the
            ' prefix without it.
            Return Me_ΚωδικόςTextEdit_EditValue
        End Try
    End Function

    ''' <summary>
    ''' Default property: True when a row with a different id already holds the code. Any failure
    ''' also counts as existing, so callers reject the code rather than accept it.
    ''' </summary>
    Default Public ReadOnly Property ΑνΥπαρχειΉδηΚωδικος(κωδικος As String, διαφοροΤοGUID As Object) As Boolean
        Get
            Try
                Dim sql As String = String.Format("Select count(*) from Συναλλασσόμενοι where id <> '{0}' and Κωδικός = '{1}'", SqlText(διαφοροΤοGUID), SqlText(κωδικος))
                ' "99999" is the fallback passed for errors; it makes exist non-zero and the
                ' result True.
                Dim exist As Integer = CInt(mdlExecuteSql.SQLExecuteFromStringReturnFirstValueOrError(sql, False, "99999"))
                If exist = 0 Then Return False
            Catch ex As Exception
                Return True
            End Try
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Reads the stored balance for the counterparty from ΣυναλλΥπόλοιπα; a missing row, a Nothing
    ''' argument or any error gives 0.
    ''' </summary>
    Public ReadOnly Property Υπολοιπο(SynalGUID) As Decimal
		Get
			Try
                Dim sql As String = String.Format("SELECT [Υπόλοιπο] FROM [ΣυναλλΥπόλοιπα] where [ΣυναλλασσόμενοςGUID] = '{0}'", SqlText(SynalGUID.ToString))
				Dim υπόλοιπο As Decimal = CDec(mdlExecuteSql.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sql, False))
				Return υπόλοιπο
            Catch ex As Exception
				Return 0
            End Try
		End Get
	End Property

    ''' <summary>
    ''' Computes the balance from movements as total debit minus total credit over documents dated
    ''' before hm (strict &lt;); errors give 0.
    ''' </summary>
    Public ReadOnly Property ΥπολοιποΣεΗμερομηνία(SynalGUID As Object,hm as DateTime) As Decimal
        Get
            Try
                Dim ΜέσαΣτοΣυναλ As String
                 ' The result is placed unquoted as {1}, so the text SQL_Date returns must be a
                 ' complete SQL date literal by itself.
                 Using o = New FensaRo.MDL_vartypes
                    ΜέσαΣτοΣυναλ = o.SQL_Date(hm)
                End Using
                Dim sql As String = "SELECT sum([Σ_ΣύνολοΧρέωσης]) - sum([Σ_ΣύνολοΠίστωσης]) as Υπόλοιπο FROM  [ΣυναλΚίνηση] where [idΣυναλ] = '{0}' and ΗμερομηνίαΠαραστατικού < {1}"
                sql = String.Format(sql,SqlText(SynalGUID),ΜέσαΣτοΣυναλ)
                Dim υπόλοιπο As Decimal = CDec(mdlExecuteSql.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sql, False))
                Return υπόλοιπο
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Converts the search text with the filter helpers, runs the code-and-category query from
    ''' resources and shows the rows in a grid dialog. OK returns the focused row's id; Cancel falls
    ''' off the end and returns Guid.Empty, as does any error.
    ''' </summary>
    Public Function ΦερεΣυναλλασσομενοGUID_ΑπόΚωδικό(Φίλτρο As String, ΚατηγορίαΣυναλλασσόμενουGUID As Object) As Guid

            Try
                ' The converted filter goes into {1} as it is; only the category argument passes
                ' through SqlText.
                Using k As New FensaRo.Φίλτρο(My.Settings.evteno2ConnectionString) : Φίλτρο = k.ΦίλτροΓιαLike(Φίλτρο) : Φίλτρο = k._SearchAny_new(Φίλτρο) : End Using

                Dim sql As String = My.Resources.sqlΑναζητησηςΚωδικόΚαιΚατηγορια
                sql = String.Format(sql, SqlText(ΚατηγορίαΣυναλλασσόμενουGUID), Φίλτρο)

                Using g As New FensaRo.Grid
                    Using f As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sql, True, True, True)

                        g.ΓέμισεGridView(My.Settings.evteno2ConnectionString, sql, f.GridView1, False, True, False, False, False, True, False)
                        ' The id column stays in the data but is hidden, because the result is
                        ' read from it; a missing column throws and yields Guid.Empty.
                        f.GridView1.Columns("id").VisibleIndex = -1

                        f.StartPosition = FormStartPosition.CenterParent
                        f.Text = "Επιλογή συναλλασσόμενου"

                        f.GridView1.Columns("ΣυναλΚατηγορίεςGUID").VisibleIndex = -1

                        f.ShowDialog()
                        If f.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' A focused cell that is not a Guid, such as DBNull, throws and the
                            ' Catch returns Guid.Empty.
                            Return CType(f.GridView1.GetFocusedRowCellValue("id"), Guid)
                        End If

                    End Using
                End Using

            Catch ex As Exception
                Return Guid.Empty
            End Try

    End Function
    ''' <summary>
    ''' Same flow as the code search, but it uses the name-and-category query from resources.
    ''' </summary>
    Public Function ΦερεΣυναλλασσομενοGUID_ΑπόΕπωνυμία(Φίλτρο As String, ΚατηγορίαΣυναλλασσόμενουGUID As Object) As Guid
        Try
            Using k As New FensaRo.Φίλτρο(My.Settings.evteno2ConnectionString) : Φίλτρο = k.ΦίλτροΓιαLike(Φίλτρο) : Φίλτρο = k._SearchAny_new(Φίλτρο) : End Using

            Dim sql As String = My.Resources.sqlΑναζητησηςΕπωνυμίαΚαιΚατηγορια
            sql = String.Format(sql, SqlText(ΚατηγορίαΣυναλλασσόμενουGUID), Φίλτρο)

            Using g As New FensaRo.Grid
                Using f As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sql, True, True, True)

                    g.ΓέμισεGridView(My.Settings.evteno2ConnectionString, sql, f.GridView1, False, True, False, False, False, True, False)
                    f.GridView1.Columns("id").VisibleIndex = -1

                    f.StartPosition = FormStartPosition.CenterParent
                    f.Text = "Επιλογή συναλλασσόμενου"

                    f.GridView1.Columns("ΣυναλΚατηγορίεςGUID").VisibleIndex = -1

                    f.ShowDialog()
                    If f.DialogResult = Windows.Forms.DialogResult.OK Then
                        Return CType(f.GridView1.GetFocusedRowCellValue("id"), Guid)
                    End If

                End Using
            End Using

        Catch ex As Exception
            Return Guid.Empty
        End Try

    End Function

    ''' <summary>
    ''' The customer search text, which 003's document form runs too.
    ''' </summary>
    Public Shared Function sqlΑναζήτησηςΠελάτηΑπόResources() As String
        Return My.Resources.sqlΑναζήτησηΠελάτη
    End Function

    Public Function ΦερεΣυναλλασσομενοGUID(Φίλτρο As String,ΚατηγορίαΣυναλλασσόμενου As String) As Guid
        Using k As New FensaRo.Φίλτρο(My.Settings.evteno2ConnectionString) : Φίλτρο = k.ΦίλτροΓιαLike(Φίλτρο) : Φίλτρο = k._SearchAny_new(Φίλτρο) : End Using

            Dim sql As String = sqlΑναζήτησηςΠελάτηΑπόResources()
            ' The filter is wrapped in single quotes as given, without the quote doubling of
            ' SqlText.
            sql = sql.Replace("@Επωνυμία", String.Format("'{0}'", Φίλτρο))
            sql = sql.Replace("Πελάτες", SqlText(ΚατηγορίαΣυναλλασσόμενου))
            Using g As New FensaRo.Grid
                Using f As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sql, True, True, True)

                    g.ΓέμισεGridView(My.Settings.evteno2ConnectionString, sql, f.GridView1, False, True, False, False, False, True, False)
                    f.GridView1.Columns("id").VisibleIndex = -1

                    f.StartPosition = FormStartPosition.CenterParent
                    f.Text = "Επιλογή συναλλασσόμενου"

                    f.ShowDialog()
                    If f.DialogResult = Windows.Forms.DialogResult.OK Then
                        Return CType(f.GridView1.GetFocusedRowCellValue("id"), Guid)
                    End If

                End Using
            End Using
    End Function

    ''' <summary>
    ''' First maps the first three characters of the document group to a category, for example "302"
    ''' to "Πελάτες" and "402" to "Προμηθευτές", otherwise "". If a document code GUID is given and
    ''' its parameters name a category, that category's Περιγραφή replaces the first result.
    ''' </summary>
    Function φερεΚατηγοριαΣυναλλασσομενου( _ομαδαΠαραστατικων_Like as String,ΚωδικόςΠαραστατικούGUID As Guid) As String
        Try
            Select Case Microsoft.VisualBasic.Left(_ομαδαΠαραστατικων_Like, 3)
                Case "310" , "315" , "301" , "302" , "303" , "304" , "305" , "306"
                    φερεΚατηγοριαΣυναλλασσομενου = "Πελάτες"
                Case "311" , "316" , "401" , "402" , "403" , "404" , "405" , "406"
                    φερεΚατηγοριαΣυναλλασσομενου = "Προμηθευτές"
                Case Else
                    φερεΚατηγοριαΣυναλλασσομενου = ""
            End Select
        Catch ex As Exception
            φερεΚατηγοριαΣυναλλασσομενου = ""
        End Try

        Try
            ' Comparing a Guid with Nothing compares it with Guid.Empty, so an empty GUID keeps
            ' the mapped result.
            If ΚωδικόςΠαραστατικούGUID <> Nothing Then
                Using π As New GaltaRix.ParamsParastClass(My.Settings.evteno2ConnectionString, ΚωδικόςΠαραστατικούGUID)
                    Dim num As Guid = Guid.Empty
                    ' A failed parameter read counts as no category, which keeps the mapped
                    ' result.
                    Try : num = π.ΚατηγορίαΣυναλλασσομένων : Catch ex As Exception : num = Guid.Empty : End Try
                    If num <> Guid.Empty Then
                        ' If this lookup fails, the "" fallback replaces the mapped result.
                        Dim sql As String = String.Format("SELECT  [Περιγραφή]  FROM  [ΣυναλΚατηγορίες] where id ='{0}'", num.ToString)
                        φερεΚατηγοριαΣυναλλασσομενου = mdlExecuteSql.SQLExecuteFromStringReturnFirstValueOrError(sql, False, "")
                    End If
                End Using
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Fills the XML template from resources with the login values from application parameters and
    ''' the searched tax id. It POSTs the request to RgWsPublicUrl, saves the reply as
    ''' ggps\resp&lt;afm&gt;.xml under the application folder and loads that file into a DataSet. On
    ''' error the DataSet is returned empty or partly filled.
    ''' </summary>
    Public Function ΓΓΠΣσεDataset(ByVal afm As String) As DataSet
        Dim ds As New DataSet 
        Try
            Dim stream As IO.Stream
            Dim kodikosEisodou As String = ""
            Dim kodikosXristi As String = ""
            Dim afmMas As String = ""
            Dim afmEvresi As String = ""
            Using appParams = New GaltaRix.appParamsClass(My.Settings.evteno2ConnectionString)
                kodikosEisodou = appParams.ΑΦΜΚωδικόςΕισόδου
                kodikosXristi = appParams.ΑΦΜΚωδικόςΧρήστη
                afmMas = appParams.ΑΦΜΜας
                afmEvresi = afm
            End Using
            Dim sxetiko As String = My.Resources.rgWsPublicAfmMethod_XML
            ' Plain text replacement: each placeholder word is replaced wherever it appears in the
            ' template, and the values are inserted as given.
            sxetiko = sxetiko.Replace("kodikosEisodou", kodikosEisodou)
            sxetiko = sxetiko.Replace("kodikosXristi", kodikosXristi)
            sxetiko = sxetiko.Replace("afmMas", afmMas)
            sxetiko = sxetiko.Replace("afmEvresi", afmEvresi)
            Dim byteArray() As Byte 'Prepare post data to send
            byteArray = System.Text.Encoding.UTF8.GetBytes(sxetiko)

            Dim myReq As Net.WebRequest 'Start a secure web request
             myReq = Net.WebRequest.Create(My.Settings.RgWsPublicUrl)

            myReq.ContentType = "text/xml; charset=utf-8"
            ' The length is the UTF-8 byte count, which matches what is written to the stream, not
            ' the character count.
            myReq.ContentLength = byteArray.Length
            myReq.Method = "POST"

          
            Try 'this is needed
                ' Sets TLS 1.2 process-wide before the connection opens; if that fails, the error
                ' is shown and the request still proceeds.
                Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
            Catch ex As Exception
                MsgBox(ex.ToString())
                Exit Try
            End Try

            ' The body must be written and the stream closed before GetResponse sends the request.
            stream = myReq.GetRequestStream() 'Send request and receive response
            stream.Write(byteArray, 0, byteArray.Length)
            stream.Close()
            Dim xmlString As String
            Using reqResponse As Net.WebResponse = myReq.GetResponse()
                stream = reqResponse.GetResponseStream()
                Using reqReader As New IO.StreamReader(stream)
                    xmlString = reqReader.ReadToEnd()
                End Using
            End Using

            Dim dir As String = String.Format("{0}\ggps", My.Application.Info.DirectoryPath)
            If Not IO.Directory.Exists(dir) Then
                IO.Directory.CreateDirectory(dir)
            End If
            ' One file per tax id, overwritten on each lookup of the same number.
            Dim file As String = String.Format("{0}\ggps\resp{1}.xml", My.Application.Info.DirectoryPath,afmEvresi)
            My.Computer.FileSystem.WriteAllText(file, xmlString, False)
            Dim settings As New XmlReaderSettings()
            ' With DTD processing prohibited and no resolver, parsing the saved reply does not
            ' fetch external entities.
            settings.DtdProcessing = DtdProcessing.Prohibit
            settings.XmlResolver = Nothing
            Using xr As XmlReader = XmlReader.Create(file, settings)
                ds.ReadXml(xr)
            End Using

        Catch ex As Exception
            If Not _σιωπηλο Then
                MsgBox( ex.ToString())
            Else
                ' In silent mode only the last error is kept, because the file is overwritten; the
                ' folder is created if missing.
                Dim err As String = String.Format("{0}\ggps\_error.txt", My.Application.Info.DirectoryPath)
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(err))
                My.Computer.FileSystem.WriteAllText(err, ex.ToString(), False)
            End If
        End Try
        ' The DataSet is returned even after an error, so callers must check its tables.
        Return ds
    End Function
    ''' <summary>
    ''' Releases nothing itself; it only marks the instance as disposed.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub


#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' No finalizer work is needed after an explicit Dispose.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
