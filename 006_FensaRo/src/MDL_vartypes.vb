''' <summary>
''' Supplies SQL column-type strings, lenient converters from Object to .NET values, and formatters
''' that turn dates, booleans and numbers into SQL literal text. Each converter catches any
''' exception and returns a fixed fallback (zero, False, an empty string, 1900-01-01 or a zero GUID)
''' instead of throwing, so callers cannot tell a failed conversion from a real fallback value.
''' HasValue_DATE depends on ConvAnyTo_DATE's fallback date as its marker for "no value". Dispose
''' releases nothing and only records that it ran.
''' </summary>
Public Class MDL_vartypes : Implements IDisposable

    ''' <summary>
    ''' These type names are public writable fields, so a caller can change them for every later use
    ''' on this instance.
    ''' </summary>
    Public _real As String = "real"
    Public _datetime As String = "datetime"

    Public _int As String = "int"

    Public _bitBoolean As String = "bit"

    Function _uniqueidentifier() As String
        Return "uniqueidentifier"
    End Function
    Function _nvarchar() As String
        Return "nvarchar(max)"
    End Function
    ''' <summary>
    ''' The length is inserted as given, so 50 gives nvarchar(50); zero or negative lengths are not
    ''' rejected.
    ''' </summary>
    Function _nvarchar(ByVal Μήκος As Integer) As String
        Try
            Dim len As Integer = Μήκος
            Return String.Format("nvarchar({0})", len)
        Catch ex As Exception
            Return "nvarchar(max)"
        End Try
    End Function
    ''' <summary>
    ''' Precision and scale are passed through as given, so (18,4) gives decimal(18,4).
    ''' </summary>
    Function _decimal(ByVal ΣύνολοΨηφίων As Integer, ByVal ΠλήθοςΔεκαδικών As Integer) As String
        Dim ΣΨ As Integer
        Dim ΠΔ As Integer
        Try
            ΣΨ = ΣύνολοΨηφίων
        Catch ex As Exception
            ΣΨ = 20
        End Try
        Try
            ΠΔ = ΠλήθοςΔεκαδικών
        Catch ex As Exception
            ΠΔ = 6
        End Try
        Return String.Format("decimal({0},{1})", ΣΨ, ΠΔ)
    End Function

    ''' <summary>
    ''' Only the length is checked, so any 36-character string comes back unchanged even if it is
    ''' not a GUID; Nothing throws on Length and falls to the Catch.
    ''' </summary>
    Public Function Parse_GUIDLIKE_AS_STRING(ByVal u As String) As String
        Try
            If u.Length <> 36 Then
                Return "00000000-0000-0000-0000-000000000000"
            Else
                Return u
            End If
        Catch ex As Exception
            Return "00000000-0000-0000-0000-000000000000"
        End Try
    End Function

    ''' <summary>
    ''' CDate accepts Date values and date strings parsed by the current culture; on failure the
    ''' string "1900-01-01" is implicitly converted to a DateTime at midnight.
    ''' </summary>
    Public Function ConvAnyTo_DATE(ByVal o As Object) As DateTime
        Try
            Return CDate(o)
        Catch ex As Exception
            Return "1900-01-01"
        End Try
    End Function

    Public Function HasValue_DATE(ByVal o As Object) As Boolean
        Try
            ' Compares against ConvAnyTo_DATE's fallback, so an input that really is 1900-01-01 at
            ' midnight is reported as having no value.
            If ConvAnyTo_DATE(o) <> "1900-01-01" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ConvAnyTo_STRING(ByVal o As Object) As String
        Try
            ' A Nothing argument makes ToString throw, which the Catch turns into an empty string.
            Return o.ToString
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function ConvAnyTo_GUID(ByVal u As Guid) As Guid
        Try
            Dim o As Object = u

            ' Guid.ToString uses the 36-character hyphenated form, so u normally comes back
            ' unchanged.
            If o.ToString.Length <> 36 Then
                Return New Guid("00000000-0000-0000-0000-000000000000")
            Else
                Return u
            End If
        Catch ex As Exception
            Return New Guid("00000000-0000-0000-0000-000000000000")
        End Try
    End Function

    Public Function ConvAnyTo_GUID(ByVal o As Object,
                                        ByVal ΕναλλακτικάGUID As Guid) As Guid
        Try
            Dim g As Guid
            ' When o cannot be converted to a Guid, the Catch passes the fallback through the
            ' one-argument overload.
            g = o
            Return g
        Catch ex As Exception
            Return ConvAnyTo_GUID(ΕναλλακτικάGUID)
        End Try
    End Function

    Public Function ConvAnyTo_DECIMAL(ByVal o As Object) As Decimal
        Try
            ' Numbers and numeric strings convert; anything that fails gives 0.
            Return CType(o, Decimal)
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

    Public Function ConvAnyTo_INTEGER(ByVal o As Object) As Integer
        Try
            ' Fractions round to even (2.5 gives 2, 3.5 gives 4), and values outside the Integer
            ' range overflow into the Catch and give 0.
            Return CType(o, Integer)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function ConvAnyTo_BOOLEAN(ByVal o As Object) As Boolean
        Try
            ' Nonzero numbers and the string "True" give True; text that CBool cannot read gives
            ' False.
            Return CBool(o)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps the Boolean to the bit literals "1" and "0".
    ''' </summary>
    Public Function SQL_Boolean(ByVal Τιμή As Boolean) As String
        Dim res As Boolean = True
        Try
            If Τιμή = False Then
                Return "0"
            ElseIf Τιμή = res Then
                Return "1"
            Else
                Return "0"
            End If
        Catch ex As Exception
            Return "0"
        End Try
    End Function
    Public Function SQL_Date(ByVal Ημερομηνία As Date) As String
        Try
            Dim yy As String
            Dim mm As String
            Dim dd As String

            yy = Convert.ToString(Year(Ημερομηνία))
            ' Right("0" & ...) pads to two digits: month 3 becomes "03", while month 12 gives
            ' "012", which is cut back to "12".
            mm = Right("0" & Convert.ToString(Month(Ημερομηνία)), 2)
            dd = Right("0" & Convert.ToString(DateAndTime.Day(Ημερομηνία)), 2)

            Return String.Format("CONVERT(DATETIME, '{0}-{1}-{2}', 102)", yy, mm, dd)

        Catch ex As Exception
            Return "Error Convert Date To String"
        End Try
    End Function
    Public Function SQL_Now(ByVal ΗμερομηνίαΩρα As Date) As String
        Try
            Dim yy As String
            Dim mm As String
            Dim dd As String
            Dim hh As String
            Dim mi As String

            yy = Convert.ToString(Year(ΗμερομηνίαΩρα))
            mm = Right("0" & Convert.ToString(Month(ΗμερομηνίαΩρα)), 2)
            dd = Right("0" & Convert.ToString(DateAndTime.Day(ΗμερομηνίαΩρα)), 2)
            hh = Right("0" & Convert.ToString(Hour(ΗμερομηνίαΩρα)), 2)
            mi = Right("0" & Convert.ToString(Minute(ΗμερομηνίαΩρα)), 2)

            ' Seconds are fixed at ":00.000", so the input's seconds are dropped.
            Return String.Format("CONVERT(DATETIME, '{0}-{1}-{2} {3}:{4}:00.000', 102)", yy, mm, dd, hh, mi)

        Catch ex As Exception
            Return "Error Convert Date To String"
        End Try
    End Function
    Public Function SQL_Date(ByVal Ημερομηνία As Date, ByVal ΚαιΩρα As Boolean) As String
        Try
            Dim yy As String
            Dim mm As String
            Dim dd As String
            Dim hh As String
            Dim mi As String
            Dim ss As String

            yy = Convert.ToString(Year(Ημερομηνία))
            mm = Right("0" & Convert.ToString(Month(Ημερομηνία)), 2)
            dd = Right("0" & Convert.ToString(DateAndTime.Day(Ημερομηνία)), 2)
            hh = Right("0" & Convert.ToString(Hour(Ημερομηνία)), 2)
            mi = Right("0" & Convert.ToString(Minute(Ημερομηνία)), 2)
            ss = Right("0" & Convert.ToString(Second(Ημερομηνία)), 2)

            ' With the flag set, seconds are included but no milliseconds; without it, only the
            ' date part is written.
            If ΚαιΩρα Then
                Return String.Format("CONVERT(DATETIME, '{0}-{1}-{2} {3}:{4}:{5}', 102)", yy, mm, dd, hh, mi, ss)
            Else
                Return String.Format("CONVERT(DATETIME, '{0}-{1}-{2}', 102)", yy, mm, dd)
            End If

        Catch ex As Exception
            Return "Error Convert Date To String"
        End Try
    End Function

    ''' <summary>
    ''' Rounds Num to Δεκαδικά places, pads it on the left with spaces to Μήκος characters (0 means
    ''' "use the natural length") and writes it with Υποδιαστολή as the decimal separator.
    ''' </summary>
    Public Function SQL_ToNum(ByVal Num As Object, _
                              ByVal Δεκαδικά As Integer, _
                              ByVal Μήκος As Integer, _
                              ByVal Υποδιαστολή As String) As String
        Try
            Dim flag_change_len As Boolean = False
            Dim tmp As Decimal


            If Μήκος = 0 Then
                flag_change_len = True
            End If
            tmp = CType(Num, Decimal)
            tmp = Math.Round(tmp, Δεκαδικά)
            ' Decimal.ToString uses the current culture's separator, so both "." and "," are
            ' tested below.
            Dim numStr As String = tmp.ToString
            If InStr(numStr, ".", CompareMethod.Binary) = 0 _
            And InStr(numStr, ",", CompareMethod.Binary) = 0 Then
                ' ",00" is added whatever Δεκαδικά is: with 5 and Δεκαδικά 0 this gives "5,00",
                ' which the block below trims back to "5".
                numStr += ",00"
            End If
            If flag_change_len Then
                Μήκος = numStr.Length
            End If
            ' Right keeps the last Μήκος characters, so a shorter value gets leading spaces and a
            ' longer one loses its leading digits ("123,45" with Μήκος 4 gives "3,45").
            numStr = Strings.Right(Strings.Space(Μήκος) + numStr, Μήκος)
            If Υποδιαστολή = "," Then
                numStr = Replace(numStr, ".", ",")
            Else
                numStr = Replace(numStr, ",", ".")
            End If

            'checkata afrous psifous
            If Mid(numStr, numStr.Length - Δεκαδικά, 1) <> "." And Mid(numStr, numStr.Length - Δεκαδικά, 1) <> "," Then
                Dim place = InStr(numStr, Υποδιαστολή, CompareMethod.Binary)
                numStr += "0000000000000000000"
                numStr = Left(numStr, place + Δεκαδικά)
                If flag_change_len Then
                    Μήκος = numStr.Length
                End If
                numStr = Strings.Right(Strings.Space(Μήκος) + numStr, Μήκος)
                ' When Δεκαδικά is 0, the cut leaves a trailing separator, which is removed here.
                If Right(numStr, 1) = "." Then numStr = numStr.Replace(".", "")
                If Right(numStr, 1) = "," Then numStr = numStr.Replace(",", "")
            End If

            Return numStr

        Catch ex As Exception
            ' A Num that cannot be converted gives a right-aligned "0": Μήκος 6 gives five spaces
            ' and then "0".
            Return (Strings.Space(Math.Max(Μήκος - 1, 0)) + "0")
        End Try
    End Function

    'IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here; the flag only records that Dispose has run.
        If Not Me.disposedValue Then

        End If
        Me.disposedValue = True
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
