' Exposes the fields of the document row currently selected in ΠαραστατικάBindingSource as typed
' properties of the Par form, so other code can read and write header values without indexing the
' row by column name. Each getter reads its column from BindingSource.Current through late
' binding. If there is no current row, or the value cannot convert, the getter returns a default
' such as Guid.Empty, False, String.Empty, 0 or a Date. Setters write straight into that same row,
' and the main counterparty setter also looks up a name for display. Everything goes through
' Current, so the values refer to whichever row the binding source is on at the moment of the
' call.
Imports DevExpress.XtraEditors
Imports ObdeLix
Imports FensaRo
Imports System.Data.Linq
Imports System.ComponentModel.DataAnnotations.Schema
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Linq.Mapping
Imports GaltaRix
Imports System.Data.SqlClient

Partial Public Class Par
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Table columns Definition"
    Public Property _ΣυναλλασσόμενοςGUID() As Guid
        Get
            Try
                ' A DBNull or missing cell fails the CType conversion and lands in the Catch. A
                ' null column and an empty GUID therefore both come back as Guid.Empty, while a
                ' real GUID is returned from a second read of the same cell.
                If CType(Me.ΠαραστατικάBindingSource.Current("ΣυναλλασσόμενοςGUID"), Guid) <> System.Guid.Empty Then
                    Return Me.ΠαραστατικάBindingSource.Current("ΣυναλλασσόμενοςGUID")
                Else
                    Return System.Guid.Empty
                End If
            Catch ex As Exception
                Return System.Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            ' Guid.Empty is ignored rather than written, so this property cannot clear an existing
            ' counterparty. Assigning Empty leaves both the row and the name editor unchanged.
            If Value <> System.Guid.Empty Then
                Me.ΠαραστατικάBindingSource.Current("ΣυναλλασσόμενοςGUID") = Value
                Try
                    ' After the row is updated, a SynalClass is built from the main connection
                    ' string and the new GUID. Its Επωνυμία is copied into the name editor so the
                    ' displayed name follows the stored key, and the Using block disposes the
                    ' object afterwards.
                    Using Συν As New SynalClass(My.Settings.evteno2ConnectionString, Value)

                        ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.EditValue = Συν.Επωνυμία
                    End Using
                Catch ex As Exception
                    ' A lookup failure is shown to the user in full, but the GUID already written
                    ' to the row stays in place.
                    MsgBox(ex.ToString)
                End Try
            End If
        End Set
    End Property

    ''' <summary>
    ''' The four numbered counterparty roles follow one pattern. Each reads its column, returns
    ''' Guid.Empty on any exception and writes only non-empty GUIDs, without the name lookup done
    ''' for the main counterparty.
    ''' </summary>
    Public Property _Συναλ1ΑποστολέαςGUID() As Guid
        Get
            Try
                ' Unlike the main counterparty getter, the value is not compared with Guid.Empty
                ' first. A stored Empty is returned as it is, and DBNull fails the conversion and
                ' is caught.
                Return Me.ΠαραστατικάBindingSource.Current("Συναλ1ΑποστολέαςGUID")
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> System.Guid.Empty Then
                Me.ΠαραστατικάBindingSource.Current("Συναλ1ΑποστολέαςGUID") = Value
            End If
        End Set
    End Property
    Public Property _Συναλ2ΕντολέαςGUID() As Guid
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Συναλ2ΕντολέαςGUID")
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> System.Guid.Empty Then
                Me.ΠαραστατικάBindingSource.Current("Συναλ2ΕντολέαςGUID") = Value
            End If
        End Set
    End Property

    Public Property _Συναλ3ΠαραλήπτηςGUID() As Guid
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Συναλ3ΠαραλήπτηςGUID")
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> System.Guid.Empty Then
                Me.ΠαραστατικάBindingSource.Current("Συναλ3ΠαραλήπτηςGUID") = Value
            End If
        End Set
    End Property
    Public Property _Συναλ4ΤελικόςΑγοραστήςGUID() As Guid
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Συναλ4ΤελικόςΑγοραστήςGUID")
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> System.Guid.Empty Then
                Me.ΠαραστατικάBindingSource.Current("Συναλ4ΤελικόςΑγοραστήςGUID") = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The four flag properties share one shape. The getter maps a missing row or a non-convertible
    ''' value such as DBNull to False, and the setter writes an explicit True or False.
    ''' </summary>
    Public Property _Αριθμημένο() As Boolean
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Αριθμημένο")
            Catch ex As Exception
                Return False
            End Try

        End Get
        Set(ByVal value As Boolean)
            ' Any error while writing the flag, for example when no row is current, is swallowed,
            ' so the caller gets no signal that the value was not stored.
            Try
                ' For a Boolean, Nothing equals False, so anything that is not True ends up stored
                ' as False.
                If value = Nothing Then value = False
                If value = True Then
                    Me.ΠαραστατικάBindingSource.Current("Αριθμημένο") = True
                Else
                    Me.ΠαραστατικάBindingSource.Current("Αριθμημένο") = False
                End If

            Catch ex As Exception

            End Try

        End Set
    End Property

    Public Property _ΣεΕκκρεμότητα() As Boolean
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΣεΕκκρεμότητα")
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If value = Nothing Then value = False
                If value = True Then
                    Me.ΠαραστατικάBindingSource.Current("ΣεΕκκρεμότητα") = True
                Else
                    Me.ΠαραστατικάBindingSource.Current("ΣεΕκκρεμότητα") = False
                End If

            Catch ex As Exception

            End Try

        End Set
    End Property

    Public Property _Εκτυπωμένο() As Boolean
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Εκτυπωμένο")
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If Value = Nothing Then Value = False
                If Value = True Then
                    Me.ΠαραστατικάBindingSource.Current("Εκτυπωμένο") = True
                Else
                    Me.ΠαραστατικάBindingSource.Current("Εκτυπωμένο") = False
                End If

            Catch ex As Exception

            End Try

        End Set
    End Property
    Public Property _Κλειδωμένο() As Boolean
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Κλειδωμένο")
            Catch ex As Exception
                Return False
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                If value = Nothing Then value = False
                If value = True Then
                    Me.ΠαραστατικάBindingSource.Current("Κλειδωμένο") = True
                Else
                    Me.ΠαραστατικάBindingSource.Current("Κλειδωμένο") = False
                End If

            Catch ex As Exception

            End Try

        End Set
    End Property

    ''' <summary>
    ''' Text properties return String.Empty instead of throwing when there is no current row or the
    ''' cell cannot convert to String. The setter writes the value exactly as given and discards any
    ''' write error.
    ''' </summary>
    Public Property _ΔιεύθυνσηΠαράδοσης() As String
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΔιεύθυνσηΠαράδοσης")
            Catch ex As Exception
                Return String.Empty
            End Try

        End Get
        Set(ByVal value As String)
            Try

                Me.ΠαραστατικάBindingSource.Current("ΔιεύθυνσηΠαράδοσης") = value
            Catch ex As Exception

            End Try

        End Set
    End Property
    ''' <summary>
    ''' The property name is spelled without the accent but reads and writes the accented column
    ''' Αιτιολογία, so callers must use the property name exactly as written here.
    ''' </summary>
    Public Property _Αιτιολογια() As String
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Αιτιολογία")
            Catch ex As Exception
                Return String.Empty
            End Try

        End Get
        Set(ByVal value As String)
            Try

                Me.ΠαραστατικάBindingSource.Current("Αιτιολογία") = value
            Catch ex As Exception

            End Try

        End Set
    End Property

    ''' <summary>
    ''' These two keys follow the same rule as the counterparty roles. Empty is never written, so an
    ''' existing key cannot be cleared through these setters.
    ''' </summary>
    Public Property _ΤρόποςΠληρωμήςGUID() As Guid
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΤρόποςΠληρωμήςGUID")
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> System.Guid.Empty Then
                Me.ΠαραστατικάBindingSource.Current("ΤρόποςΠληρωμήςGUID") = Value
            End If
        End Set
    End Property
    Public Property _ΚατηγορίαΦΠΑGUID() As Guid
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΚατηγορίαΦΠΑGUID")
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> System.Guid.Empty Then
                Me.ΠαραστατικάBindingSource.Current("ΚατηγορίαΦΠΑGUID") = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returning Nothing from a Date getter yields Date.MinValue, which callers can compare against
    ''' to detect a missing or unreadable date.
    ''' </summary>
    Public Property _ΗμερομηνίαΠαραστατικού() As Date
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΗμερομηνίαΠαραστατικού")
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(ByVal value As Date)
            ' The Date and Decimal setters have no Try block. When there is no current row, the
            ' exception reaches the caller instead of being dropped as it is in the flag setters.
            Me.ΠαραστατικάBindingSource.Current("ΗμερομηνίαΠαραστατικού") = value

        End Set
    End Property

    Public Property _ΗμερομηνίαΕναρξηςΑποστολής() As Date
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΗμερομηνίαΕναρξηςΑποστολής")
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(ByVal value As Date)
            Me.ΠαραστατικάBindingSource.Current("ΗμερομηνίαΕναρξηςΑποστολής") = value

        End Set
    End Property

    ''' <summary>
    ''' A missing row or a DBNull number reads as 0, the same as a stored zero.
    ''' </summary>
    Public Property _Αριθμός() As Integer
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Αριθμός")
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                ' Negative numbers are clamped to zero before writing: 7 is stored as 7 and -3 as
                ' 0. Write errors are swallowed.
                If Value >= 0 Then
                    Me.ΠαραστατικάBindingSource.Current("Αριθμός") = Value
                Else
                    Me.ΠαραστατικάBindingSource.Current("Αριθμός") = 0
                End If
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property _ΩραΑποστολής() As Date
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΩραΑποστολής")
            Catch ex As Exception
                ' Unlike the other date getters, a failure here returns the current time, so a
                ' missing send time reads as now rather than Date.MinValue.
                Return Date.Now
            End Try
        End Get
        Set(ByVal value As Date)
            Me.ΠαραστατικάBindingSource.Current("ΩραΑποστολής") = value

        End Set
    End Property
    ''' <summary>
    ''' Decimal getters return 0 when the row is absent or the column holds DBNull, so a missing
    ''' total reads the same as a zero total.
    ''' </summary>
    Public Property _ΣυνολικήΠοσότητα() As Decimal
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΣυνολικήΠοσότητα")
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            Me.ΠαραστατικάBindingSource.Current("ΣυνολικήΠοσότητα") = value

        End Set
    End Property
    Public Property _ΚαθαρήΑξία() As Decimal
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΚαθαρήΑξία")
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            ' Any value is written as given, with no rounding or range check.
            Try
                value = value
                Me.ΠαραστατικάBindingSource.Current("ΚαθαρήΑξία") = value
            Catch ex As Exception
                ' On a failed write, the Catch tries to store 0 in the same cell. That second
                ' write sits outside any Try, so if the first failure came from having no current
                ' row, the new exception propagates to the caller.
                Me.ΠαραστατικάBindingSource.Current("ΚαθαρήΑξία") = 0
            End Try

        End Set
    End Property
    Public Property _ΑξίαΦΠΑ() As Decimal
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΑξίαΦΠΑ")
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            ' Written directly with no range check, so negative amounts are stored as given,
            ' unlike _Αριθμός.
            Me.ΠαραστατικάBindingSource.Current("ΑξίαΦΠΑ") = value

        End Set
    End Property

    ''' <summary>
    ''' The remaining amount columns repeat the same pattern: read with a zero fallback, and write
    ''' without a check or a Try.
    ''' </summary>
    Public Property _ΑξίαΚίνησηςΕιδών() As Decimal
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΑξίαΚίνησηςΕιδών")
            Catch ex As Exception
                Return 0
            End Try

        End Get
        Set(ByVal value As Decimal)
            Me.ΠαραστατικάBindingSource.Current("ΑξίαΚίνησηςΕιδών") = value

        End Set
    End Property
    Public Property _ΑξίαΚίνησηςΧρηματ() As Decimal
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("ΑξίαΚίνησηςΧρηματ")
            Catch ex As Exception
                Return 0
            End Try

        End Get
        Set(ByVal value As Decimal)
            Me.ΠαραστατικάBindingSource.Current("ΑξίαΚίνησηςΧρηματ") = value

        End Set
    End Property
    Public Property _Κρατήσεις() As Decimal
        Get
            Try
                Return Me.ΠαραστατικάBindingSource.Current("Κρατήσεις")
            Catch ex As Exception
                Return 0
            End Try

        End Get
        Set(ByVal value As Decimal)
            Me.ΠαραστατικάBindingSource.Current("Κρατήσεις") = value

        End Set
    End Property

#End Region 'Table columns Definition 

End Class
