' Runs SQL against the Παραστατικά, ΚινήσειςΕιδών, Συναλλασσόμενοι and
' ΚινήσειςΕιδώνΜετασχηματισμοί tables through one MdlExecuteSQL helper, which is built from the
' connection string written into My.Settings at construction. Two GUIDs given to the constructor,
' _ΚωδικόςΠαραστατικούGUID and _id, act as defaults for the parameterless overloads. Parameter
' lookups open a ParamsParastClass for the given GUID inside a Using block and read one property
' from it. Cancelling a document first computes the next cancellation number and counter code,
' then sends three UPDATEs as one text. Deleting runs a fixed order of steps: zero the quantities,
' refresh the pending state of source documents, delete the rows, clean up orphans, then recurse
' on any linked document.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports FensaRo
Imports GaltaRix
Public Class ParastClassUtils
    Implements IDisposable

    ''' <summary>
    ''' Created once in the constructor and shared by every query in the class; it is never
    ''' replaced.
    ''' </summary>
    Private cl_mdlExecuteSQL As MdlExecuteSQL

    ''' <summary>
    ''' Passes Guid.Empty for both GUIDs, so the parameterless lookups then run with an empty
    ''' document-type GUID.
    ''' </summary>
    Public Sub New(ConnStr As String)
        Me.New(ConnStr, Guid.Empty)
    End Sub

    Public Sub New(ConnStr As String, ΚωδικόςΠαραστατικούGUID As Guid)
        Me.New(ConnStr, ΚωδικόςΠαραστατικούGUID, Guid.Empty)
    End Sub
    Public Sub New(ConnStr As String, ΚωδικόςΠαραστατικούGUID As Guid, id As Guid)
        ' My.Settings is application-wide, so this assignment also changes the string seen by
        ' every other instance and by every ParamsParastClass opened here. The last constructed
        ' instance decides which database all of them use.
        My.Settings("evteno2ConnectionString") = ConnStr
        cl_mdlExecuteSQL = New MdlExecuteSQL(My.Settings.evteno2ConnectionString)
        _ΚωδικόςΠαραστατικούGUID = ΚωδικόςΠαραστατικούGUID
        _id = id
    End Sub

    ''' <summary>
    ''' Id Παραστατικού προς Ακύρωση
    ''' </summary>
    ''' <param name="_oid"></param>
    ''' <remarks></remarks>
    Public Function ΑκύρωσεΤοΠαραστατικό(_oid As Object) As Boolean
        ' The number and code are worked out before the Try, so _oid must not be Nothing. Its
        ' ToString call would throw here rather than return False.
        Dim MyNuΑκυρΠαραστ As Integer
        Dim MyΚωδΑριθμητήΑκυρΠαραστ As String
        MyNuΑκυρΠαραστ = ΝέοςΑριθμόςΑκυρωτικού(_oid.ToString)
        ' The counter code comes back as Nothing on failure, and & then yields just the digits.
        ' With code "A" and number 42 the result is "A000042". Numbers above 999999 keep all their
        ' digits.
        MyΚωδΑριθμητήΑκυρΠαραστ = ΚωδικόςΑριθμητήΑκυρωτικού(_oid.ToString) & Format(MyNuΑκυρΠαραστ, "000000")

        Try
            Dim tStr As String = ""

            ' Today's date is put into the text of the UPDATE below, not passed as a parameter.
            Dim tDate As String = Format(Date.Today, "MM/dd/yyyy")
            ' This new GUID goes into ΑκυρωτικόGUID on the cancelled row, so the cancellation can
            ' be told apart from the one made for the related document further down.
            Dim ΑκυρώνΠαραστατικόGUID As Guid = Guid.NewGuid
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            tStr += " UPDATE Παραστατικά " & vbCrLf
            tStr += "    SET ΕίναιΑκυρωμένο = 1"
            tStr += "        ,ΑκυρωτικόGUID = '" & ΑκυρώνΠαραστατικόGUID.ToString & "'" & vbCrLf
            tStr += "        ,ΑριθμόςΑκυρωτικού = " & MyNuΑκυρΠαραστ & vbCrLf
            tStr += "        ,ΑκυρωτικόΠαραστατικό = '" & Replace(MyΚωδΑριθμητήΑκυρΠαραστ, "'", "''") & "'" & vbCrLf
            tStr += "        ,ΗμερομηνίαΑκυρωτικού = CONVERT(VARCHAR(10),'" & tDate & "',103)" & vbCrLf
            ' New Guid throws FormatException when _oid is not a GUID. That exception is caught
            ' below and the method returns False without running anything.
            tStr += " WHERE id =CAST('" & New Guid(_oid.ToString).ToString & "' AS uniqueidentifier) " & vbCrLf
            tStr += " " & vbCrLf
            tStr += " " & vbCrLf
            tStr += " " & vbCrLf
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            tStr += " UPDATE ΚινήσειςΕιδών SET Ακυρωμένο = 1 WHERE (ΠαραστατικόGUID = CAST('" & New Guid(_oid.ToString).ToString & "' AS uniqueidentifier))" & vbCrLf

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim ΑκυρώνΗΣυσχετισμένηΕίσπραξηΠληρωμήGUID As Guid = Guid.NewGuid
            tStr += " " & vbCrLf
            tStr += "  UPDATE    Παραστατικά" & vbCrLf
            ' The related receipt/payment document gets the cancelled flag and its own fresh GUID,
            ' but no cancellation number or date.
            tStr += "            set ΕίναιΑκυρωμένο = 1, ΑκυρωτικόGUID = '" & ΑκυρώνΗΣυσχετισμένηΕίσπραξηΠληρωμήGUID.ToString & "'" & vbCrLf
            tStr += "  FROM      Παραστατικά AS Παραστατικά_1 INNER JOIN" & vbCrLf
            ' The self-join finds the row that the cancelled document points to through
            ' ΣχετικήΕίσπραξηΠληρωμήΠαρGUID. When that pointer is NULL the join matches nothing
            ' and this UPDATE changes no row.
            tStr += "            Παραστατικά ON Παραστατικά_1.ΣχετικήΕίσπραξηΠληρωμήΠαρGUID = Παραστατικά.id" & vbCrLf
            tStr += "  WHERE     Παραστατικά_1.id = CAST('" & New Guid(_oid.ToString).ToString & "' AS uniqueidentifier) " & vbCrLf

            ' All three UPDATEs go out in a single call as one batch. True means only that no
            ' exception reached this point.
            cl_mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString.ToString, tStr, True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Επιστρέφει τον νέο αριθμό του ακυρωτικού έγγραφου Παραστατικού
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΝέοςΑριθμόςΑκυρωτικού(ΚωδικόςΠαραστατικούGUID As String) As Integer
        Try
            Dim sStr As String = ""
            ' Takes MAX(ISNULL(number,0)+1) over cancelled documents whose parameter row uses the
            ' same ΚωδικόςΑριθμητήΑκυρωτικούGUID counter as this document's parameters. Existing
            ' numbers 3, 7 and NULL give 8, so numbering is shared by every document type that
            ' uses one counter.
            sStr += " SELECT     MAX(ISNULL(Παραστατικά_1.ΑριθμόςΑκυρωτικού, 0) + 1) AS Expr1"
            sStr += "  FROM dbo.Παραστατικά INNER JOIN"
            sStr += "       dbo.ΠαραστατικάΠαράμετροι ON dbo.Παραστατικά.ΚωδικόςΠαραστατικούGUID = dbo.ΠαραστατικάΠαράμετροι.id INNER JOIN"
            sStr += "       dbo.ΠαραστατικάΠαράμετροι AS ΠαραστατικάΠαράμετροι_1 ON "
            sStr += "       dbo.ΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUID = ΠαραστατικάΠαράμετροι_1.ΚωδικόςΑριθμητήΑκυρωτικούGUID INNER JOIN"
            sStr += "       dbo.Παραστατικά AS Παραστατικά_1 ON ΠαραστατικάΠαράμετροι_1.id = Παραστατικά_1.ΚωδικόςΠαραστατικούGUID"
            sStr += "  WHERE dbo.Παραστατικά.id =CAST('" & New Guid(ΚωδικόςΠαραστατικούGUID).ToString & "' AS uniqueidentifier) AND "
            sStr += "        (Παραστατικά_1.ΕίναιΑκυρωμένο = 1)"
            ' If the helper's result cannot be converted, for example its "Error" fallback text,
            ' CInt throws and the catch below returns 1.
            Dim MyΝέοςΑριθμόςΑκυρωτικού As Integer = CInt(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, sStr, True, "Error"))
            Return MyΝέοςΑριθμόςΑκυρωτικού
        Catch ex As Exception
            ' Any failure restarts the numbering at 1.
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' ΕπιστρέφειΚωδικόςΑριθμητήΑκυρωτικού
    ''' </summary>
    ''' <param name="IDΠαραστατικούGUID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΚωδικόςΑριθμητήΑκυρωτικού(IDΠαραστατικούGUID As String) As String
        Try
            Dim sStr1 As String = ""
            ' Follows document → parameters → ΚωδικόςΑριθμητήΑκυρωτικούGUID → Αριθμητές and
            ' returns that counter's Κωδικός, which becomes the prefix of the cancellation code.
            sStr1 += " SELECT dbo.Αριθμητές.Κωδικός"
            sStr1 += " FROM   dbo.Παραστατικά INNER JOIN"
            sStr1 += "        dbo.ΠαραστατικάΠαράμετροι ON dbo.Παραστατικά.ΚωδικόςΠαραστατικούGUID = dbo.ΠαραστατικάΠαράμετροι.id INNER JOIN"
            sStr1 += "        dbo.Αριθμητές ON dbo.ΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUID = dbo.Αριθμητές.id"
            sStr1 += " WHERE dbo.Παραστατικά.id = CAST('" & New Guid(IDΠαραστατικούGUID).ToString & "' AS uniqueidentifier)"
            Dim MyΚωδικόςΑριθμητή As String = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, sStr1, False, "")
            Return MyΚωδικόςΑριθμητή
        Catch ex As Exception
            ' Nothing on failure. The caller concatenates it, so the prefix simply disappears.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Set by the constructor and used as the default by the parameterless overloads.
    ''' </summary>
    Private _ΚωδικόςΠαραστατικούGUID As Guid = Guid.Empty
    ''' <summary>
    ''' Used as the current document's id by ΦερεΝέοςΑριθμόςΠαραστατικού and by the parameterless
    ''' ΥπολογισεΑθροισματαΑπόΕίδη.
    ''' </summary>
    Private _id As Guid = Guid.Empty
    ''' <summary>
    ''' Uses the document-type GUID that was given to the constructor.
    ''' </summary>
    Public Function ΦερεΝέοςΑριθμόςΠαραστατικού() As Integer
        Return ΦερεΝέοςΑριθμόςΠαραστατικού(_ΚωδικόςΠαραστατικούGUID)
    End Function
    Public Function ΦερεΝέοςΑριθμόςΠαραστατικού(κωδικόςΠαραστατικούGUID As Guid) As Integer
        Dim MyIdPar As Object
        ' Held as Object only so that ToString can be used in the text replacement below.
        Dim MyPArguID As Object = κωδικόςΠαραστατικούGUID
        ' Always the instance's _id, even when the caller passes a different document-type GUID.
        MyIdPar = _id
        Try
            Dim tStr As String = ""
            ' The query text comes from a resource. Its two placeholders are swapped by plain text
            ' replacement, not by SQL parameters, so the resource must hold exactly those tokens.
            tStr = My.Resources.ΝέοςΑριθμόςΠαραστατικούΧωρίςΤοΤρέχωνIDΠαρ
            tStr = tStr.Replace("@ΠαρΚωδGUID", MyPArguID.ToString)
            tStr = tStr.Replace("@ΤρέχονIDΠαρ", MyIdPar.ToString)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim ΝέοςΑριθμόςΠαραστατικού As Integer = Convert.ToInt32(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(tStr, True))
            Return ΝέοςΑριθμόςΠαραστατικού

        Catch ex As Exception
            ' Any failure gives 1, as if no document of this type existed yet.
            Return 1
        End Try
    End Function

    Public Function ΦερεΝεοΠαραστατικο() As String
        Return ΦερεΝεοΠαραστατικο(_ΚωδικόςΠαραστατικούGUID)
    End Function
    Public Function ΦερεΝεοΠαραστατικο(κωδικόςΠαραστατικούGUID As Guid) As String
        Try
            Using pParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, κωδικόςΠαραστατικούGUID)

                Dim myStr As String = pParastClass.Κωδικός
                ' Prefix from the parameters plus the number padded to six digits: "A" and 57 give
                ' "A000057". The number lookup itself returns 1 on error, so "" comes back only
                ' when ParamsParastClass or this line throws.
                Return myStr & Format(ΦερεΝέοςΑριθμόςΠαραστατικού(κωδικόςΠαραστατικούGUID), "000000")
            End Using

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Επιστρέφει το συναλλασσόμενο για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει ορισθεί
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣυναλλασσόμενοςGUID_ΑπόΠαραμέτρους() As Guid
        Return ΦερεΣυναλλασσόμενοςGUID_ΑπόΠαραμέτρους(_ΚωδικόςΠαραστατικούGUID)
    End Function
    ''' <summary>
    ''' Επιστρέφει το συναλλασσόμενο για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει δοθεί
    ''' </summary>
    ''' <param name="κωδικόςΠαραστατικούGUID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣυναλλασσόμενοςGUID_ΑπόΠαραμέτρους(κωδικόςΠαραστατικούGUID As Guid) As Guid
        Dim sGuid As Guid
        Try
            Using pParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, κωδικόςΠαραστατικούGUID)
                ' The retail-customer GUID from the parameters is kept only when a matching
                ' Συναλλασσόμενοι row exists. A count of 0 or any exception turns it into
                ' Guid.Empty.
                sGuid = pParastClass.ΠελάτηςΛιανικήςGUID
                If (sGuid <> Guid.Empty) Then
                    Dim sqlString As String = String.Format("Select count(*) from Συναλλασσόμενοι where id = '{0}'", sGuid.ToString)
                    Dim iCount = Convert.ToInt32(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sqlString, False))
                    If iCount = 0 Then
                        sGuid = Guid.Empty
                    End If
                End If
            End Using
        Catch ex As Exception
            sGuid = Guid.Empty
        End Try
        Return sGuid
    End Function

    ''' <summary>
    ''' Επιστρέφει το Σκοπό διακίνησης για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει ορισθεί
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣκοπόΔιακίνησης_ΑπόΠαραμέτρους() As String
        Return ΦερεΣκοπόΔιακίνησης_ΑπόΠαραμέτρους(_ΚωδικόςΠαραστατικούGUID)
    End Function

    ''' <summary>
    ''' Επιστρέφει το Σκοπό διακίνησης για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει δοθεί
    ''' </summary>
    ''' <param name="κωδικόςΠαραστατικούGUID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣκοπόΔιακίνησης_ΑπόΠαραμέτρους(κωδικόςΠαραστατικούGUID As Guid) As String

        Try
            Using pParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, κωδικόςΠαραστατικούGUID)
                ' Returning from inside Using still disposes pParastClass. An empty string is
                ' returned only on an exception.
                Return pParastClass.ΣκοπόςΔιακίνησης
            End Using
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Επιστρέφει το ΑΠΧ_GUID για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει ορισθεί
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΑΠΧ_GUID_ΑπόΠαραμέτρους() As Guid
        Return ΦερεΑΠΧ_GUID_ΑπόΠαραμέτρους(_ΚωδικόςΠαραστατικούGUID)
    End Function
    ''' <summary>
    ''' Επιστρέφει το ΑΠΧ_GUID για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει δοθεί
    ''' </summary>
    ''' <param name="κωδικόςΠαραστατικούGUID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΑΠΧ_GUID_ΑπόΠαραμέτρους(κωδικόςΠαραστατικούGUID As Guid) As Guid
        ' Unlike its siblings this method has no Try, so errors from ParamsParastClass reach the
        ' caller.
        Using pParamClassParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, κωδικόςΠαραστατικούGUID)
            Return pParamClassParastClass.ΑΠΧ_GUID
        End Using
    End Function
    ''' <summary>
    ''' Επιστρέφει το Συντελεστή Χρέσεως για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει ορισθεί
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣυντελεστηΧρεωσης_ΑποΠαραμετρους() As Integer
        Return ΦερεΣυντελεστηΧρεωσης_ΑποΠαραμετρους(_ΚωδικόςΠαραστατικούGUID)
    End Function
    ''' <summary>
    ''' Επιστρέφει το Συντελεστή Χρέσεως για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει δοθεί
    ''' </summary>
    ''' <param name="κωδικόςΠαραστατικούGUID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣυντελεστηΧρεωσης_ΑποΠαραμετρους(κωδικόςΠαραστατικούGUID As Guid) As Integer
        Try
            Using pParamClassParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, κωδικόςΠαραστατικούGUID)
                ' Two steps: ΕπιρεάζειGUID from the document-type parameters selects a
                ' ParamsParastEpirClass, and its ΣυναλλασΧρέωση is the result. Any error in either
                ' step gives 0.
                Using pParastEpirClass As New ParamsParastEpirClass(My.Settings.evteno2ConnectionString, pParamClassParastClass.ΕπιρεάζειGUID)
                    Return pParastEpirClass.ΣυναλλασΧρέωση

                End Using
            End Using
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Επιστρέφει το Συντελεστή Πίστωσης για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει ορισθεί
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣυντελεστηΠίστωσης_ΑποΠαραμετρους() As Integer
        Return ΦερεΣυντελεστηΠίστωσης_ΑποΠαραμετρους(_ΚωδικόςΠαραστατικούGUID)
    End Function
    ''' <summary>
    ''' Επιστρέφει το Συντελεστή Πίστωσης για το παραστατικό ανάλογα με το ΚωδικόςΠαραστατικούGUID που έχει δοθεί
    ''' </summary>
    ''' <param name="κωδικόςΠαραστατικούGUID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣυντελεστηΠίστωσης_ΑποΠαραμετρους(κωδικόςΠαραστατικούGUID As Guid) As Integer
        Try
            Using pParamClassParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, κωδικόςΠαραστατικούGUID)
                ' Same two-step lookup as the debit factor, but it returns ΣυναλλασΠίστωση.
                Using pParastEpirClass As New ParamsParastEpirClass(My.Settings.evteno2ConnectionString, pParamClassParastClass.ΕπιρεάζειGUID)
                    Return pParastEpirClass.ΣυναλλασΠίστωση

                End Using
            End Using
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Επιστρέφει το αν το παραστατικό ΕίναιΕκκρεμότητα 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣεΕκκρεμότητα_ΑπόΠαραμέτρους() As Boolean
        Return ΦερεΣεΕκκρεμότητα_ΑπόΠαραμέτρους(_ΚωδικόςΠαραστατικούGUID)
    End Function
    ''' <summary>
    ''' Επιστρέφει το αν το παραστατικό ΕίναιΕκκρεμότητα 
    ''' </summary>
    ''' <param name="κωδικόςΠαραστατικούGUID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΣεΕκκρεμότητα_ΑπόΠαραμέτρους(κωδικόςΠαραστατικούGUID As Guid) As Boolean
        ' Starts at False, so an exception reports "not pending".
        Dim b As Boolean = False
        Try
            Using pParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, κωδικόςΠαραστατικούGUID)
                b = pParastClass.Εκκρεμότητα

            End Using
        Catch ex As Exception
            b = False
        End Try
        Return b
    End Function
    ''' <summary>
    ''' Επιστρέφει το Κατηγορία ΦΠΑ GUID για το παραστατικό ανάλογα με το Συναλλασσόμενος GUID που έχει ορισθεί
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΚατηγορίαΦΠΑGUID_ΑπόΣυναλλασσόμενοGUID(ΣυναλλασσόμενοςGUID As Guid) As Guid
        ' The three customer lookups share one pattern: skip Guid.Empty, count the rows, and fetch
        ' the column only when exactly one row exists. Otherwise the uninitialised Guid, which
        ' equals Guid.Empty, is returned.
        Dim ΚατηγορίαΦΠΑGUID As Guid
        Try
            If (ΣυναλλασσόμενοςGUID <> Guid.Empty) Then

                Dim sqlString As String = String.Format("Select count(*) from Συναλλασσόμενοι where id = '{0}'", ΣυναλλασσόμενοςGUID.ToString)
                Dim iCount = Convert.ToInt32(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sqlString, False))
                If iCount = 1 Then
                    sqlString = String.Format("Select ΚατηγορίαΦΠΑGUID from Συναλλασσόμενοι where id = '{0}'", ΣυναλλασσόμενοςGUID.ToString)
                    ΚατηγορίαΦΠΑGUID = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstGUIDValueOrNULL(My.Settings.evteno2ConnectionString, sqlString, False)
                End If

            End If
        Catch ex As Exception
            ' Returns whatever was assigned before the failure, which is Guid.Empty unless the
            ' fetch had already finished.
            Return ΚατηγορίαΦΠΑGUID
        End Try
        Return ΚατηγορίαΦΠΑGUID

    End Function

    ''' <summary>
    ''' Επιστρέφει το ΤρόποςΠληρωμήςGUID για το παραστατικό ανάλογα με το Συναλλασσόμενος GUID που έχει ορισθεί
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΦερεΤρόποςΠληρωμήςGUID_ΑπόΣυναλλασσόμενοGUID(ΣυναλλασσόμενοςGUID As Guid) As Guid
        ' Same pattern as the VAT-category lookup, reading ΤρόποςΠληρωμήςGUID instead.
        Dim ΤρόποςΠληρωμήςGUID As Guid
        Try
            If (ΣυναλλασσόμενοςGUID <> Guid.Empty) Then
                Dim sqlString As String = String.Format("Select count(*) from Συναλλασσόμενοι where id = '{0}'", ΣυναλλασσόμενοςGUID.ToString)
                Dim iCount = Convert.ToInt32(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sqlString, False))
                If iCount = 1 Then

                    sqlString = String.Format("Select ΤρόποςΠληρωμήςGUID from Συναλλασσόμενοι where id = '{0}'", ΣυναλλασσόμενοςGUID.ToString)
                    ΤρόποςΠληρωμήςGUID = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstGUIDValueOrNULL(My.Settings.evteno2ConnectionString, sqlString, False)
                End If
            End If
        Catch ex As Exception
            Return ΤρόποςΠληρωμήςGUID
        End Try
        Return ΤρόποςΠληρωμήςGUID

    End Function


    ''' <summary>
    ''' Same count-then-fetch pattern, reading ΠωλητήςID. A count other than 1 leaves Guid.Empty.
    ''' </summary>
    Public Function ΦερεΠωλητήςID_ΑπόΣυναλλασσόμενοGUID(ΣυναλλασσόμενοςGUID As Guid) As Guid
        Dim ΠωλητήςID As Guid
        Try
            If (ΣυναλλασσόμενοςGUID <> Guid.Empty) Then


                Dim sqlString As String = String.Format("Select count(*) from Συναλλασσόμενοι where id = '{0}'", ΣυναλλασσόμενοςGUID.ToString)
                Dim iCount = Convert.ToInt32(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sqlString, False))
                If iCount = 1 Then

                    sqlString = String.Format("Select ΠωλητήςID from Συναλλασσόμενοι where id = '{0}'", ΣυναλλασσόμενοςGUID.ToString)
                    ΠωλητήςID = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstGUIDValueOrNULL(My.Settings.evteno2ConnectionString, sqlString, False)
                End If
            End If
        Catch ex As Exception
            Return ΠωλητήςID
        End Try
        Return ΠωλητήςID

    End Function
    Public Function ΦερεΔιευθυνσηΠαραδοσης_ΑπόΣυναλλασσόμενοςGUID(ΣυναλλασσόμενοςGUID As Guid) As String
        Dim ΔιευθυνσηΠαραδοσης As String = ""
        Try
            If (ΣυναλλασσόμενοςGUID <> Guid.Empty) Then

                Dim sqlString As String = String.Format("Select count(*) from Συναλλασσόμενοι where id = '{0}'", ΣυναλλασσόμενοςGUID.ToString)
                Dim iCount = Convert.ToInt32(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sqlString, False))
                If iCount = 1 Then
                    ' Joins Πόλη and Διεύθυνση with a space, treating NULL as ''. A city "X" with
                    ' no address gives "X ", and when both are missing the result is a single
                    ' space.
                    sqlString = String.Format("Select isnull(Πόλη,'') + ' ' + isnull(Διεύθυνση,'') from Συναλλασσόμενοι where id = '{0}'", ΣυναλλασσόμενοςGUID.ToString)
                    ΔιευθυνσηΠαραδοσης = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sqlString, False, "")

                End If
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return ΔιευθυνσηΠαραδοσης
    End Function
    ''' <summary>
    ''' Recomputes the totals of document _id from its item movements. Because of the INNER JOIN, a
    ''' document with no movement rows is not updated at all and keeps its old totals; ISNULL only
    ''' covers NULL sums.
    ''' </summary>
    Public Sub ΥπολογισεΑθροισματαΑπόΕίδη()
        Try
            Dim sqlString As String = ""
            sqlString += "  UPDATE Παραστατικά SET"
            sqlString += "    ΣυνολικήΠοσότητα = isnull(t00.Ποσότητα, 0)"
            sqlString += "  , ΑξίαΚίνησηςΕιδών = isnull(t00.ΤελικήΑξία,0)"
            sqlString += "  , ΚαθαρήΑξία = isnull(t00.Αξία,0)"
            sqlString += "  , ΑξίαΦΠΑ = isnull(t00.ΑξίαΦΠΑ,0)"
            sqlString += "  , Κρατήσεις = isnull(t00.ΑξίαΚρατήσεων,0)"
            ' Πληρωτέο and ΑξίαΚίνησηςΕιδών both take the summed ΤελικήΑξία.
            sqlString += "  , Πληρωτέο = isnull(t00.ΤελικήΑξία,0)"
            sqlString += "  FROM            Παραστατικά INNER JOIN"
            sqlString += "                               (SELECT ΠαραστατικόGUID"
            sqlString += "  							   , SUM(Ποσότητα) AS Ποσότητα"
            sqlString += "  							   , SUM(ΑξίαΕκπτωσης) AS ΑξίαΕκπτωσης"
            sqlString += "  							   , SUM(Αξία) AS Αξία"
            sqlString += "  							   , SUM(ΑξίαΦΠΑ) AS ΑξίαΦΠΑ"
            sqlString += "  							   , SUM(ΤελικήΑξία) AS ΤελικήΑξία"
            sqlString += "  							   , SUM(ΑξίαΚρατήσεων) AS ΑξίαΚρατήσεων"
            sqlString += "          FROM ΚινήσειςΕιδών"
            sqlString += "  							   where ΠαραστατικόGUID = '{0}'"
            sqlString += "                                 GROUP BY ΠαραστατικόGUID) AS t00 ON Παραστατικά.id = t00.ΠαραστατικόGUID"

            ' {0} is the only brace pair in the text, so String.Format fills just the document id.
            sqlString = String.Format(sqlString, _id.ToString)
            cl_mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sqlString, False)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same UPDATE for an explicit id. A non-GUID idPar throws FormatException in New Guid, and
    ''' that error, like any failure, is shown in a MsgBox.
    ''' </summary>
    Public Sub ΥπολογισεΑθροισματαΑπόΕίδη(idPar As Object)
        Try
            Dim sqlString As String = ""
            sqlString += "  UPDATE Παραστατικά SET"
            sqlString += "    ΣυνολικήΠοσότητα = isnull(t00.Ποσότητα, 0)"
            sqlString += "  , ΑξίαΚίνησηςΕιδών = isnull(t00.ΤελικήΑξία,0)"
            sqlString += "  , ΚαθαρήΑξία = isnull(t00.Αξία,0)"
            sqlString += "  , ΑξίαΦΠΑ = isnull(t00.ΑξίαΦΠΑ,0)"
            sqlString += "  , Κρατήσεις = isnull(t00.ΑξίαΚρατήσεων,0)"
            sqlString += "  , Πληρωτέο = isnull(t00.ΤελικήΑξία,0)"
            sqlString += "  FROM            Παραστατικά INNER JOIN"
            sqlString += "                               (SELECT ΠαραστατικόGUID"
            sqlString += "  							   , SUM(Ποσότητα) AS Ποσότητα"
            sqlString += "  							   , SUM(ΑξίαΕκπτωσης) AS ΑξίαΕκπτωσης"
            sqlString += "  							   , SUM(Αξία) AS Αξία"
            sqlString += "  							   , SUM(ΑξίαΦΠΑ) AS ΑξίαΦΠΑ"
            sqlString += "  							   , SUM(ΤελικήΑξία) AS ΤελικήΑξία"
            sqlString += "  							   , SUM(ΑξίαΚρατήσεων) AS ΑξίαΚρατήσεων"
            sqlString += "          FROM ΚινήσειςΕιδών"
            sqlString += "  							   where ΠαραστατικόGUID = '{0}'"
            sqlString += "                                 GROUP BY ΠαραστατικόGUID) AS t00 ON Παραστατικά.id = t00.ΠαραστατικόGUID"

            sqlString = String.Format(sqlString, New Guid(idPar.ToString).ToString)
            cl_mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sqlString, True)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Μήπως υπάρχει κάποια ΅ετασχηματίστηκε από αυτή την κίνηση 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ΜπορώΝαΔιαγράψω(gPar As Object) As Boolean
        Try
            ' The resource query counts records that depend on this document. Zero means the
            ' document may be deleted.
            Dim myStr As String = My.Resources.ΕπιτρέπεταιΗδιαγραφήΤου

            myStr = myStr.Replace("@MyGuidPar", New Guid(gPar.ToString).ToString)
            ' "0" is passed as the helper's fallback value. A non-numeric result makes CInt throw,
            ' and the catch then refuses deletion.
            Dim numRec As Integer = CInt(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(myStr, False, "0"))
            If numRec = 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Function ΜηδενισμόςΠοσοτήτωνΠαραστατικου(gPar As Guid) As Boolean
        Dim myCon As String = My.Settings.evteno2ConnectionString
        Dim tStr As String = ""
        tStr += " UPDATE ΚινήσειςΕιδών SET Ποσότητα = 0 WHERE ΠαραστατικόGUID = '{0}'" & vbCrLf
        tStr += " update ΚινήσειςΕιδώνΜετασχηματισμοί Set Ποσότητα = 0  where ΝέουΠαραστατικούGUID = '{0}'"
        tStr += " update ΚινήσειςΕιδώνΜετασχηματισμοί Set ΠοσότηταΠροσωρινή = 0  where ΝέουΠαραστατικούGUID = '{0}'"

        Try
            tStr = String.Format(tStr, gPar.ToString)
            ' A failure shows a MsgBox and returns False, which stops the deletion before anything
            ' is removed.
            cl_mdlExecuteSQL.SQLExecuteFromString(myCon, tStr, True)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Deletes the document, its related receipt/payment row, its item movements and orphaned money
    ''' movements, then deletes its linked document by recursion.
    ''' </summary>
    Public Function ΔιαγραφηΠαραστατικου(gPar As Guid) As Boolean
        Dim ΣυνδεδεμένοΠαραστGUID As Guid
        Try
            ' The linked document's GUID is read first, while its row still exists. If the read
            ' fails, no recursion happens.
            Using cl_Parast = New ParastClass(My.Settings.evteno2ConnectionString, gPar)
                ΣυνδεδεμένοΠαραστGUID = cl_Parast.ΣυνδεδεμένοΠαραστGUID
            End Using
        Catch ex As Exception
            ΣυνδεδεμένοΠαραστGUID = Guid.Empty
        End Try

        Dim gPar1 As Object = gPar
        ' An empty GUID means there is nothing to delete and counts as success. Note that the
        ' ParastClass lookup above has already run by then.
        If gPar1.ToString = "" Or gPar1.ToString = "00000000-0000-0000-0000-000000000000" Then Return True
        Dim myCon As String = My.Settings.evteno2ConnectionString
        Dim tStr As String = ""

        Try
            ' Quantities are zeroed before the source documents are updated, so the update below
            ' copies zeros into Ποσότητα and the sources are recalculated without this document's
            ' quantities.
            If Not ΜηδενισμόςΠοσοτήτωνΠαραστατικου(gPar) Then Return False

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Παραστατικών Με Σχετιζόμενες Εκκρεμότητες Πηγή
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If Not ΕνημερωσηΕκκρεμοτηταςΠαραστατικωνΜετασχηματισμούΠηγη(gPar) Then Return False

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Παραστατικών
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim NewPArGUID As Guid = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstGUIDValueOrNULL(myCon, String.Format("Select ΣχετικήΕίσπραξηΠληρωμήΠαρGUID from Παραστατικά where id = '{0}'", gPar1), False)
            cl_mdlExecuteSQL.SQLExecuteFromString(myCon, String.Format("Delete from Παραστατικά where id = '{0}'", NewPArGUID), False)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Κίνησης Ειδών
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            tStr = String.Format("Delete from ΚινήσειςΕιδών Where ΠαραστατικόGUID = '{0}'", gPar1.ToString)
            ' Removes the item movements before the document row itself.
            cl_mdlExecuteSQL.SQLExecuteFromString(myCon, tStr, True)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Παραστατικά
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            tStr = String.Format("Delete from Παραστατικά Where id = '{0}'", gPar1.ToString)
            cl_mdlExecuteSQL.SQLExecuteFromString(myCon, tStr, True)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Χρημάτων ΚινήσειςΕιδών
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            cl_mdlExecuteSQL.SQLExecuteFromString(myCon, "DELETE FROM ΧρήματαΚινήσεις FROM ΧρήματαΚινήσεις LEFT OUTER JOIN Παραστατικά ON ΧρήματαΚινήσεις.ΠαραστατικόGUID = Παραστατικά.id WHERE (Παραστατικά.id IS NULL)", False)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' σύγχρονη διαγραφή απο τον Πίνακα ΚινήσειςΕιδώνΜετασχηματισμοί όσων 
            '' δεν έχουν ID παραστατικά είτε στον πίνακα ΚαταχωρήσειςΕντύπων είτε
            ''  ΚινήσειςΕιδών
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ΔιαγραφηΑχρηστωνΣτονΠίνακα_ΚινήσειςΕιδώνΜετασχηματισμοί()

            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Delete Συνδαυμενου Παραστατικού
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            Try

                ' The linked document goes through the same full deletion, and its result becomes
                ' this call's result.
                If ΣυνδεδεμένοΠαραστGUID <> Guid.Empty Then
                    Return ΔιαγραφηΠαραστατικου(ΣυνδεδεμένοΠαραστGUID)
                Else
                    Return True
                End If
            Catch ex As Exception
                ' Any failure in deleting the linked document is still reported as success.
                Return True

            End Try


        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' First resets Ποσότητα to ΠοσότηταΠροσωρινή on the transformation rows where this document is
    ''' the new one. Then it runs the resource batch that recalculates the pending state of the
    ''' source documents.
    ''' </summary>
    Public Function ΕνημερωσηΕκκρεμοτηταςΠαραστατικωνΜετασχηματισμούΠηγη(ΠαραστατικόGUID As Guid) As Boolean
        Dim mypar As Object = ΠαραστατικόGUID
        Dim myStr As String
        Try
            ''''''''''''''''''''''''''''''''''''''''''
            myStr = String.Format("UPDATE ΚινήσειςΕιδώνΜετασχηματισμοί SET Ποσότητα = ΠοσότηταΠροσωρινή WHERE (ΝέουΠαραστατικούGUID = '{0}') AND (Ποσότητα <> ΠοσότηταΠροσωρινή)", mypar.ToString)
            cl_mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, myStr, True)
            ''''''''''''''''''''''''''
            myStr = My.Resources.ΕνημέρωσηΕκκρεμότηταςΣεΠηγαίαΠαραστατικά
            ' The resource text must hold a {0} placeholder for the document GUID and no other
            ' unescaped braces, or String.Format will throw.
            myStr = String.Format(myStr, mypar.ToString)
            cl_mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, myStr, True)

            Return True
        Catch ex As Exception
            ' Shows the error and returns False, which makes ΔιαγραφηΠαραστατικου stop.
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Διαγράφει και τα Παραστατικά που δεν είναι συνδεμένα με έγγραφα από Εντυπα που υπάρχουν 
    ''' και σε ΚινήσειςΕιδών
    ''' </summary>
    Public Sub ΔιαγραφηΑχρηστωνΣτονΠίνακα_ΚινήσειςΕιδώνΜετασχηματισμοί()

        ' Runs the cleanup batch from the resources as it is, with no parameters and no Try, so
        ' errors reach the caller.
        Dim myStr As String = My.Resources.ΜετασχηματσιμόςΔιαγραφήΑχρηστων
        cl_mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, myStr, False)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The class holds nothing it releases here. The flag only records that Dispose has run.
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Stops the runtime from calling a finalizer on this object once it has been disposed.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
