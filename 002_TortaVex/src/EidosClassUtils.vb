' Answers per-item questions about the Είδη table and its related tables by building SQL text and
' handing it to a FensaRo.MdlExecuteSQL instance, and can also delete an item or add a row to
' ΕίδηΕναλλΜΜ. The constructor must run first: it stores the connection string in My.Settings,
' builds the SQL helper and the GaltaRix.appParamsClass from it, and keeps the item Guid in _id,
' which the four balance properties fall back to when called without an argument. Most members
' catch every exception and return a fixed fallback (0, empty string, True, False or 99999), so
' callers get a default value rather than an error. Διαγραφη and
' ΚαταχώρησεΒασικήΜΜ_Στο_ΕίδηΕναλλΜΜ are the members whose queries change rows, and each checks
' through a read property before it writes.
Imports System.Data.SqlClient
Imports FensaRo
Imports GaltaRix
Public Class EidosClassUtils
    Implements IDisposable

    Dim mdlExecuteSQL As FensaRo.MdlExecuteSQL
    Dim appParams As GaltaRix.appParamsClass
    Dim cl_φιλτρο As FensaRo.Φίλτρο

    ''' <summary>
    ''' The setting is written before either helper is built, because both constructors and every
    ''' later query read My.Settings.evteno2ConnectionString. My.Settings is one instance for the
    ''' whole application, so the new string also replaces the value for any other code in the
    ''' process that reads that setting.
    ''' </summary>
    Public Sub New(ByVal ConStr As String, ByVal idΕιδους As Guid)
        My.Settings("evteno2ConnectionString") = ConStr
        _id = idΕιδους
        mdlExecuteSQL = New FensaRo.MdlExecuteSQL(My.Settings.evteno2ConnectionString)
        appParams = New GaltaRix.appParamsClass(My.Settings.evteno2ConnectionString)
    End Sub
    ''' <summary>
    ''' As the Default property, a caller can write utils(itemId, category). When no category is
    ''' given, the one used comes from the Συναλλασσόμενοι row that AppParams.GUIDΣυναλΕμείς points
    ''' to. The rate is then read from ΕίδηΚατΦΠΑ through the item's ΚλάσηΦΠΑGUID.
    ''' </summary>
    Default Public ReadOnly Property ΦερεΠοσοστοΦΠΑΕιδους_ΜεΒασειGUIDΕιδους(ByVal oΕίδους As Object, ByVal oΚατΦορολογίαςΦΠΑ As Object) As Decimal
        Get
            Try


                Dim ΠοσοστόΦΠΑ As Decimal

                Dim strΚατΦορολογίαςΦΠΑ As String = ""
                If IsNothing(oΚατΦορολογίαςΦΠΑ) Then
                    strΚατΦορολογίαςΦΠΑ = "SELECT Συναλλασσόμενοι.ΚατηγορίαΦΠΑGUID FROM AppParams INNER JOIN Συναλλασσόμενοι ON AppParams.GUIDΣυναλΕμείς = Συναλλασσόμενοι.id"
                    oΚατΦορολογίαςΦΠΑ = mdlExecuteSQL.SQLExecuteFromStringReturnFirstGUIDValueOrNULL(My.Settings.evteno2ConnectionString, strΚατΦορολογίαςΦΠΑ, False)
                End If
                Dim sSQLΦερε_Ποσοστο As String

                sSQLΦερε_Ποσοστο = " SELECT     ΕίδηΚατΦΠΑ.Ποσοστό"
                sSQLΦερε_Ποσοστο += " FROM         Είδη INNER JOIN"
                sSQLΦερε_Ποσοστο += "  ΕίδηΚατΦΠΑ ON Είδη.ΚλάσηΦΠΑGUID = ΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑ"
                sSQLΦερε_Ποσοστο += String.Format(" WHERE (ΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑ = '{0}') AND (Είδη.id = '{1}')", ΚείμενοSQL(oΚατΦορολογίαςΦΠΑ), ΚείμενοSQL(oΕίδους))


                Dim strΠοσοστοΦΠΑ As String

                strΠοσοστοΦΠΑ = mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, sSQLΦερε_Ποσοστο, False)


                ΠοσοστόΦΠΑ = Convert.ToDecimal(strΠοσοστοΦΠΑ)

                Return ΠοσοστόΦΠΑ
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Same lookup as the default property, except that the item is matched on Είδη.Κωδικός. There
    ''' is also no fallback lookup when oΚατΦορολογίαςΦΠΑ is Nothing.
    ''' </summary>
    Public ReadOnly Property ΦερεΠοσοστοΦΠΑΕιδους_ΜεΒασειΚωδικαΕιδους(ByVal ΚωδικόςΕίδους As String, ByVal oΚατΦορολογίαςΦΠΑ As Object) As Decimal
        Get
            Try


                Dim ΠοσοστόΦΠΑ As Decimal


                Dim sSQLΦερε_Ποσοστο As String

                sSQLΦερε_Ποσοστο = " SELECT     ΕίδηΚατΦΠΑ.Ποσοστό"
                sSQLΦερε_Ποσοστο += " FROM         Είδη INNER JOIN"
                sSQLΦερε_Ποσοστο += "  ΕίδηΚατΦΠΑ ON Είδη.ΚλάσηΦΠΑGUID = ΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑ"
                sSQLΦερε_Ποσοστο += String.Format(" WHERE (ΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑ = '{0}') AND (Είδη.Κωδικός = '{1}')", ΚείμενοSQL(oΚατΦορολογίαςΦΠΑ), Replace(ΚωδικόςΕίδους, "'", "''"))


                Dim strΠοσοστοΦΠΑ As String

                strΠοσοστοΦΠΑ = mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, sSQLΦερε_Ποσοστο, False)


                ΠοσοστόΦΠΑ = Convert.ToDecimal(strΠοσοστοΦΠΑ)

                Return ΠοσοστόΦΠΑ
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Reads the Περιγραφή of the ΕίδηΜονΜέτρ row that the item's ΜονάδαΜέτρησηςGUID points to. A
    ''' Nothing oid makes oid.ToString throw, which ends in the empty-string fallback.
    ''' </summary>
    Public ReadOnly Property ΦερεΠεριγραφηΒασικηςΜονΜετρησης(ByVal oid) As String
        Get
            Try
                Dim sSQL As String = ""

                sSQL += " SELECT        ΕίδηΜονΜέτρ.Περιγραφή"
                sSQL += " FROM            Είδη INNER JOIN"
                sSQL += "                          ΕίδηΜονΜέτρ ON Είδη.ΜονάδαΜέτρησηςGUID = ΕίδηΜονΜέτρ.id"
                sSQL += " WHERE        (Είδη.id = '{0}')"
                sSQL = String.Format(sSQL, ΚείμενοSQL(oid.ToString))

                Dim Περιγραφη As String = mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, sSQL, False)

                Return Περιγραφη
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Counts other rows, meaning rows with a different id, that already use this Κωδικός. The
    ''' result is False only when that count is exactly 0. Any error, including a value that cannot
    ''' be converted to Integer, returns True, so a failed check counts as the code being taken.
    ''' </summary>
    Public ReadOnly Property ΑνΥπαρχειΉδηΚωδικος(ByVal κωδικος As String, ByVal διαφοροΤοGUID As Object) As Boolean
        Get
            Try
                Dim sql As String = String.Format("Select count(*) from Είδη where id <> '{0}' and Κωδικός = '{1}'", ΚείμενοSQL(διαφοροΤοGUID), Replace(κωδικος, "'", "''"))
                Dim iΤιμή As Integer
                iΤιμή = mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sql, False, "99999")
                If iΤιμή = 0 Then Return False
            Catch ex As Exception
                Return True
            End Try
            Return True
        End Get
    End Property


    ''' <summary>
    ''' True when at least one ΕίδηBarCodes row holds this barcode. An error also gives True, and
    ''' only a count of zero gives False.
    ''' </summary>
    Public ReadOnly Property BarCode_ΕιναιΚαταχωρημενο(ByVal bc As String) As Boolean
        Get
            Try
                Dim sql As String = String.Format("Select count(*) from ΕίδηBarCodes where BarCode = '{0}'", Replace(bc, "'", "''"))
                Dim iΤιμή As Integer
                iΤιμή = mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sql, False)
                If iΤιμή > 0 Then Return True
            Catch ex As Exception
                Return True
            End Try
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the Κωδικός and Περιγραφή of every item that carries the barcode, joined through
    ''' ΕίδηBarCodes.idΕίδους. The helper is told the query has 2 columns. Any error gives an empty
    ''' string.
    ''' </summary>
    Public ReadOnly Property BarCode_ΣεΠοιαΕιδηΕιναιΚαταχωρημενο(ByVal bc As String) As String
        Get
            Try
                Dim sql As String = String.Format("SELECT Είδη.Κωδικός, Είδη.Περιγραφή FROM ΕίδηBarCodes INNER JOIN Είδη ON ΕίδηBarCodes.idΕίδους = Είδη.id WHERE ΕίδηBarCodes.BarCode = '{0}' ", Replace(bc, "'", "''"))
                Dim Είδει As String = mdlExecuteSQL.ΦέρεΠολλάΑποτελέσματαΣεString_FromSQLCommand(sql, 2)
                Return Είδει
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Counts this item's barcodes flagged Βασικο = 1. Unlike BarCode_ΕιναιΚαταχωρημενο, an error
    ''' here returns False.
    ''' </summary>
    Public ReadOnly Property BarCode_ΤοΕιδοςΕχειΒασικοBC(ByVal ΕιδουςGUID) As Boolean
        Get
            Try
                Dim sql As String = String.Format("SELECT COUNT(*) FROM ΕίδηBarCodes WHERE idΕίδους = '{0}' AND Βασικο = 1", ΚείμενοSQL(ΕιδουςGUID.ToString))
                Dim iΤιμή As Decimal
                iΤιμή = mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sql, False)
                If iΤιμή > 0 Then Return True
                Return False
            Catch ex As Exception
                Return False
            End Try

        End Get
    End Property
    ''' <summary>
    ''' Deletion is allowed only when the item appears in no ΚινήσειςΕιδών row.
    ''' ΠληθοςΣυμμετοχωνΣεΠαραστατικα returns 99999 on failure, so a failed count also blocks
    ''' deletion.
    ''' </summary>
    Public ReadOnly Property ΑνΜπορείΝαΔιαγραφεί(ByVal oidΕιδους) As Boolean
        Get
            Try
                If ΠληθοςΣυμμετοχωνΣεΠαραστατικα(oidΕιδους) = 0 Then Return True
                Return False
            Catch ex As Exception
                MsgBox(ex.ToString)
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Sums Ποσότητα × ΣυντΠοσότΠαραγγΠωλ over rows that are not cancelled (Ακυρωμένο null or 0),
    ''' with a null factor counted as 0. Example: rows (3, factor 1) and (5, null) give 3.
    ''' </summary>
    Public ReadOnly Property ΥπολοιποΔεσμευμενο(Optional ByVal oidΕιδους = Nothing) As Decimal
        Get
            Try


                ' An omitted argument arrives as Nothing, and the Guid given to the constructor is
                ' used in its place.
                If oidΕιδους = Nothing Then oidΕιδους = _id

                Dim sSQL As String = "SELECT sum(Ποσότητα*(isnull(ΣυντΠοσότΠαραγγΠωλ,0))) as ΥπολοιποΔεσμευμενο"
                sSQL += " FROM ΚινήσειςΕιδών WHERE "
                sSQL += " isnull(ΚινήσειςΕιδών.Ακυρωμένο,0)=0"
                sSQL += " and ΕίδουςGUID = '{0}' "

                sSQL = String.Format(sSQL, ΚείμενοSQL(oidΕιδους.ToString))


                Dim ΥπόλοιποΔιαθέσιμο As Decimal
                ΥπόλοιποΔιαθέσιμο = mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sSQL, False)
                Return ΥπόλοιποΔιαθέσιμο
            Catch ex As Exception
                ' A result of 0 can mean either no movements or a failed query.
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as ΥπολοιποΔεσμευμενο, but the factor is ΣυντΠοσότΠαραγγΑγο.
    ''' </summary>
    Public ReadOnly Property ΥπολοιποΑναμενομενο(Optional ByVal oidΕιδους = Nothing) As Decimal
        Get
            Try

                If oidΕιδους = Nothing Then oidΕιδους = _id

                Dim sSQL As String = "SELECT sum(Ποσότητα*(isnull(ΣυντΠοσότΠαραγγΑγο,0))) as ΥπόλοιποΑναμενομενο"
                sSQL += " FROM ΚινήσειςΕιδών WHERE "
                sSQL += " isnull(ΚινήσειςΕιδών.Ακυρωμένο,0)=0"
                sSQL += " and ΕίδουςGUID = '{0}' "

                sSQL = String.Format(sSQL, ΚείμενοSQL(oidΕιδους.ToString))

                Dim ΥπόλοιποΑναμενομενο As Decimal
                ΥπόλοιποΑναμενομενο = mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sSQL, False)
                Return ΥπόλοιποΑναμενομενο
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' For the same rows, this equals Υπολοιπο minus ΥπολοιποΔεσμευμενο, since the sum is linear.
    ''' Example: rows (10, debit 1), (4, credit 1) and (3, ΣυντΠοσότΠαραγγΠωλ 1) give 10 − 4 − 3 =
    ''' 3.
    ''' </summary>
    Public ReadOnly Property ΥπολοιποΔιαθεσιμο(Optional ByVal oidΕιδους = Nothing) As Decimal
        Get
            Try

                If oidΕιδους = Nothing Then oidΕιδους = _id

                Dim sSQL As String = "SELECT sum(Ποσότητα*(isnull(ΣυντΧρεώσηςΠοσότητας,0)-isnull(ΣυντΠίστωσηςΠοσότητας,0)-isnull(ΣυντΠοσότΠαραγγΠωλ,0))) as ΥπόλοιποΔιαθέσμο"
                sSQL += " FROM ΚινήσειςΕιδών WHERE "
                sSQL += " isnull(ΚινήσειςΕιδών.Ακυρωμένο,0)=0"
                sSQL += " and ΕίδουςGUID = '{0}' "

                sSQL = String.Format(sSQL, ΚείμενοSQL(oidΕιδους.ToString))


                Dim ΥπόλοιποΔιαθέσιμο As Decimal
                ΥπόλοιποΔιαθέσιμο = mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sSQL, False)
                Return ΥπόλοιποΔιαθέσιμο
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Nets the debit factor against the credit factor over rows that are not cancelled. With the
    ''' rows from the example above, this gives 10 − 4 = 6.
    ''' </summary>
    Public ReadOnly Property Υπολοιπο(Optional ByVal oidΕιδους = Nothing) As Decimal
        Get
            Try

                If oidΕιδους = Nothing Then oidΕιδους = _id

                Dim sSQL As String = "SELECT sum(Ποσότητα*(isnull(ΣυντΧρεώσηςΠοσότητας,0)-isnull(ΣυντΠίστωσηςΠοσότητας,0))) as Υπολοιπο"
                sSQL += " FROM ΚινήσειςΕιδών WHERE "
                sSQL += " isnull(ΚινήσειςΕιδών.Ακυρωμένο,0)=0"
                sSQL += " and ΕίδουςGUID = '{0}' "

                sSQL = String.Format(sSQL, ΚείμενοSQL(oidΕιδους.ToString))


                Dim ΥπολοιποΕιδους As Decimal
                ΥπολοιποΕιδους = mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sSQL, False)
                Return ΥπολοιποΕιδους
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Counts every ΚινήσειςΕιδών row for the item, including cancelled ones, unlike the balance
    ''' sums. On any error it returns 99999, which callers treat as "in use".
    ''' </summary>
    Public ReadOnly Property ΠληθοςΣυμμετοχωνΣεΠαραστατικα(ByVal oidΕιδους) As Decimal
        Get
            Try
                Dim sSQL As String = String.Format("Select count(*) from ΚινήσειςΕιδών where ΕίδουςGUID = '{0}'", ΚείμενοSQL(oidΕιδους.ToString))
                Return CDec(mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sSQL, False, "99999"))
            Catch ex As Exception
                Return 99999
            End Try

        End Get
    End Property

    ''' <summary>
    ''' A row counts only if it is flagged Βασική and its idΜονάδας equals the item's current
    ''' ΜονάδαΜέτρησηςGUID. A flagged row for an older unit therefore gives False.
    ''' </summary>
    Public ReadOnly Property ΑνΥπάρχειΒασικήΜΜ_Στο_ΕίδηΕναλλΜΜ(ByVal oidΕιδους) As Boolean
        Get
            Try
                Dim Sql As String = ""
                Sql += "  SELECT count(*) "
                Sql += "  FROM"
                Sql += "  ΕίδηΕναλλΜΜ"
                Sql += "  INNER JOIN Είδη ON ΕίδηΕναλλΜΜ.idΕίδους = Είδη.id AND ΕίδηΕναλλΜΜ.idΜονάδας = Είδη.ΜονάδαΜέτρησηςGUID"
                Sql += "  WHERE"
                Sql += "  (CAST(ISNULL(ΕίδηΕναλλΜΜ.Βασική, 0) AS bit) = 1) "
                Sql += "  AND (ΕίδηΕναλλΜΜ.idΕίδους = '{0}')"

                Sql = String.Format(Sql, ΚείμενοSQL(oidΕιδους.ToString))
                Dim Ποσ As Integer = CInt(mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(Sql, False, "0"))
                If Ποσ > 0 Then Return True
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Builds the next code for a prefix. The first step normalises the prefix so that it ends in
    ''' exactly one "?": "AB" becomes "AB?", and "A?B" becomes "AB?".
    ''' </summary>
    Public ReadOnly Property ΦερεΝεοΚωδικοΕιδους(ByVal Προθεμα As String) As String
        Get
            Try

                If InStr(Προθεμα, "?") = 0 Then
                    Προθεμα = Προθεμα & "?"
                Else
                    If InStr(Προθεμα, "?") < Προθεμα.Length Then
                        Προθεμα = Προθεμα.Replace("?", "") & "?"
                    End If
                End If

                ' After the normalisation above, the prefix always ends in "?". The numbering
                ' width comes from appParams, or is 5 if reading it fails.
                If Microsoft.VisualBasic.Right(Προθεμα, 1) = "?" Then

                    Dim ΜήκοςΑρίθμησηςΕιδών As Integer = 0
                    Try
                        ΜήκοςΑρίθμησηςΕιδών = appParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών

                    Catch ex As Exception
                        ΜήκοςΑρίθμησηςΕιδών = 5
                    End Try

                    Προθεμα = Microsoft.VisualBasic.Mid(Προθεμα, 1, Προθεμα.ToString.Length - 1)

                    ' Example: prefix "AB" with width 5 gives κοψε_απο = 3 and κοψε_οσους = 3. The
                    ' LIKE pattern is then "AB___", where each underscore matches exactly one
                    ' character, so only 5-character codes starting with AB are considered.
                    Dim κοψε_απο As Integer = Προθεμα.ToString.Length + 1
                    Dim κοψε_οσους As Integer = ΜήκοςΑρίθμησηςΕιδών - κοψε_απο + 1
                    Dim string_αρίθμησης As String = ""
                    For i As Integer = 1 To κοψε_οσους
                        string_αρίθμησης = string_αρίθμησης & "_"
                    Next

                    ' SQL Server takes the largest 3-character tail as a string and adds 1,
                    ' converting it implicitly. A largest tail of "041" therefore gives 42.
                    Dim ΝέοςΚωδικός As String = String.Format("select max(substring(Κωδικός,{0},{1})) +1 as ΝέοςΑριθμός from Είδη where substring(Κωδικός,{0},{1}) <= '99999999999999999999' and Κωδικός like '{2}{3}'", κοψε_απο, κοψε_οσους, Replace(Προθεμα, "'", "''"), string_αρίθμησης)
                    Dim ΝέοςΚωδικόςString As String
                    ΝέοςΚωδικόςString = mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, ΝέοςΚωδικός, False)
                    ' An empty or "Error" answer restarts the numbering at 0, giving "AB000" in
                    ' the example.
                    If ΝέοςΚωδικόςString = "" Or ΝέοςΚωδικόςString = "Error" Then
                        ΝέοςΚωδικόςString = "0"
                    End If

                    Dim ΝέοςΚωδικόςNumber As Integer = CInt(ΝέοςΚωδικόςString)
                    Dim αρχικό_format As String = ""
                    Dim Αριθμητεο_προθεμα_ομαδας As String = ""

                    ' Produces one zero per numbered position ("000" in the example), so Format
                    ' pads 42 to "042" and the code becomes "AB042".
                    For i As Integer = κοψε_απο To ΜήκοςΑρίθμησηςΕιδών
                        αρχικό_format = αρχικό_format & "0"
                    Next

                    Αριθμητεο_προθεμα_ομαδας = Format(ΝέοςΚωδικόςNumber, αρχικό_format)
                    Προθεμα = Προθεμα & Αριθμητεο_προθεμα_ομαδας

                End If

            Catch ex As Exception
                ' Any failure, including a non-integer result from CInt, returns an empty string
                ' instead of a partial code.
                Return ""
            End Try
            Return Προθεμα
        End Get
    End Property
    ''' <summary>
    ''' When ΑνΜπορείΝαΔιαγραφεί is False, execution falls through to the end of the function. The
    ''' function then returns False by default and the database is not touched.
    ''' </summary>
    Public Function Διαγραφη(ByVal oidΕιδους) As Boolean
        Try
            If ΑνΜπορείΝαΔιαγραφεί(oidΕιδους) Then
                Dim Sql As String = String.Format("Delete from Είδη where id ='{0}'", ΚείμενοSQL(oidΕιδους.ToString))
                Return mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, Sql, False)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Inserts the item's current unit into ΕίδηΕναλλΜΜ with ratio 1 and with the Βασική and
    ''' Προτεινόμενη flags set, unless such a row already exists. An error in that existence check
    ''' is ignored, and the insert is still attempted.
    ''' </summary>
    Public Sub ΚαταχώρησεΒασικήΜΜ_Στο_ΕίδηΕναλλΜΜ(ByVal oidΕιδους)
        Try
            If ΑνΥπάρχειΒασικήΜΜ_Στο_ΕίδηΕναλλΜΜ(oidΕιδους) Then Exit Sub
        Catch ex As Exception
        End Try
        Try
            Dim sSQL As String = "INSERT INTO  [ΕίδηΕναλλΜΜ] ([id],[idΜονάδας],[ΑναλογίαΜεΒασική],[idΕίδους],[Βασική],[ΠεριγραφήΜΜ],[Προτεινόμενη]) "
            sSQL += vbNewLine
            ' The insert takes its values from a SELECT, so an item with no matching ΕίδηΜονΜέτρ
            ' row inserts nothing and raises no error.
            sSQL += "  SELECT NEWID() , ΕίδηΜονΜέτρ.id, 1  , Είδη.id, 1, ΕίδηΜονΜέτρ.Περιγραφή,1"
            sSQL += "  FROM Είδη INNER JOIN  ΕίδηΜονΜέτρ ON Είδη.ΜονάδαΜέτρησηςGUID = ΕίδηΜονΜέτρ.id"
            sSQL += "  where Είδη.id = '{0}'"
            sSQL = String.Format(sSQL, ΚείμενοSQL(oidΕιδους.ToString))
            mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sSQL, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles every single quote so that the value fits inside the '...' literals the queries
    ''' build: "A'B" becomes "A''B". Convert.ToString turns Nothing into an empty string instead of
    ''' throwing.
    ''' </summary>
    Private Shared Function ΚείμενοSQL(ByVal τιμή As Object) As String
        Return Convert.ToString(τιμή).Replace("'", "''")
    End Function

#Region "IDisposable Support"

    ''' <summary>
    ''' Item Guid set by the constructor. The balance properties use it when they receive no
    ''' argument.
    ''' </summary>
    Dim _id As Guid
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only sets disposedValue. The disposing branch is empty, so repeated calls have no
        ' further effect.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
