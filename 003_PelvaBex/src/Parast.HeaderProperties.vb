' Exposes the fields of the current document row in ΠαραστατικάBindingSource as typed properties
' of the Parast form, so other code can read and write header values without handling the binding
' source directly. Each getter reads a column by name from the current item and converts it. When
' the read or the conversion throws, for example when there is no current item or the column holds
' a database null, the getter returns a fixed default: Guid.Empty, False, 0, an empty string or a
' date. Most Guid setters ignore Guid.Empty, so they can set a reference but cannot clear it. The
' counterparty property also drives the form: it switches whether GridView1 can be edited and
' clears the name editor.
Imports DevExpress.XtraEditors
Partial Public Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Falls back to today's date when the creation date cannot be read, so callers always get a
    ''' usable date. The setter has no Try, so an exception from the binding source reaches the
    ''' caller.
    ''' </summary>
    Public Property _ΗμερομηνίαΔημιουργίας As Date
        Get
            Try
                Return CDate(ΠαραστατικάBindingSource.Current("ΗμερομηνίαΔημιουργίας"))
            Catch ex As Exception
                Return Date.Today
            End Try
        End Get
        Set(value As Date)
            ΠαραστατικάBindingSource.Current("ΗμερομηνίαΔημιουργίας") = value
        End Set
    End Property

    ''' <summary>
    ''' A row whose cancellation value cannot be read or converted is reported as not cancelled.
    ''' </summary>
    Public Property _ΕίναιΑκυρωμένο As Boolean
        Get
            Try
                Return CBool(ΠαραστατικάBindingSource.Current("ΕίναιΑκυρωμένο"))
            Catch ex As Exception
                Return False
            End Try
        End Get

        Set(value As Boolean)
            ΠαραστατικάBindingSource.Current("ΕίναιΑκυρωμένο") = value

        End Set
    End Property
    ''' <summary>
    ''' Returns an empty string instead of failing when the value cannot be read. The setter writes
    ''' without a guard.
    ''' </summary>
    Public Property _ΣκοπόςΔιακίνησης As String
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("ΣκοπόςΔιακίνησης")
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
        Set(value As String)
            ΠαραστατικάBindingSource.Current("ΣκοπόςΔιακίνησης") = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning the column value to a Guid variable makes the late-bound conversion happen inside
    ''' the Try. A database null or a non-Guid value therefore yields Guid.Empty instead of an
    ''' exception.
    ''' </summary>
    Public Property _ΑΠΧ_GUID As Guid

        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("ΑΠΧ_GUID")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            ' Guid.Empty counts as no value here: assigning it leaves the stored reference
            ' unchanged instead of clearing it.
            If Not value = Guid.Empty Then ΠαραστατικάBindingSource.Current("ΑΠΧ_GUID") = value
        End Set

    End Property
    ''' <summary>
    ''' The counter columns read as 0 when they are missing or hold a null, which is the same value
    ''' as an explicit zero.
    ''' </summary>
    Public Property _ΣυντΧρεώσηςΣυναλ As Integer


        Get
            Try
                Return CInt(ΠαραστατικάBindingSource.Current("ΣυντΧρεώσηςΣυναλ"))
            Catch ex As Exception
                Return 0
            End Try

        End Get
        Set(value As Integer)
            ΠαραστατικάBindingSource.Current("ΣυντΧρεώσηςΣυναλ") = value
        End Set

    End Property
    Public Property _ΣυντΠίστωσηςΣυναλ As Integer

        Get
            Try
                Return CInt(ΠαραστατικάBindingSource.Current("ΣυντΠίστωσηςΣυναλ"))
            Catch ex As Exception
                Return 0
            End Try

        End Get
        Set(value As Integer)
            ΠαραστατικάBindingSource.Current("ΣυντΠίστωσηςΣυναλ") = value
        End Set

    End Property
    ''' <summary>
    ''' Unlike most Guid setters here, this one writes any value, including Guid.Empty. It also
    ''' swallows every error, so a failed write goes unnoticed.
    ''' </summary>
    Public Property _ΚωδικόςΠαραστατικούGUID As Guid

        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("ΚωδικόςΠαραστατικούGUID")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            Try
                ΠαραστατικάBindingSource.Current("ΚωδικόςΠαραστατικούGUID") = value
            Catch ex As Exception

            End Try
        End Set

    End Property

    ''' <summary>
    ''' Reads as an empty string on failure. The setter is unguarded, so it throws when there is no
    ''' current item.
    ''' </summary>
    Public Property _Παραστατικό As String
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("Παραστατικό")
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
        Set(value As String)
            ΠαραστατικάBindingSource.Current("Παραστατικό") = value
        End Set
    End Property

    Public Property _ΣχετικήΕίσπραξηΠληρωμήΠαρGUID As Guid
        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            If Not value = Guid.Empty Then ΠαραστατικάBindingSource.Current("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID") = value
        End Set
    End Property
    ''' <summary>
    ''' The row key follows the empty-skipping rule, so assigning Guid.Empty never blanks an
    ''' existing key.
    ''' </summary>
    Public Property _id As Guid
        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("id")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            If Not value = Guid.Empty Then ΠαραστατικάBindingSource.Current("id") = value
        End Set
    End Property
    ''' <summary>
    ''' Reading this property has a side effect on the form: a non-empty counterparty turns on
    ''' editing in GridView1. An empty counterparty leaves the grid's editing state as it was.
    ''' </summary>
    Public Property _ΣυναλλασσόμενοςGUID As Guid
        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("ΣυναλλασσόμενοςGUID")
                If Not GUIDs = Guid.Empty Then GridView1.OptionsBehavior.Editable = True
                Return ΠαραστατικάBindingSource.Current("ΣυναλλασσόμενοςGUID")
            Catch ex As Exception
                ' Nothing converts to Guid.Empty for a Guid return type, so this fallback gives
                ' the same result as the other Guid properties.
                Return Nothing
            End Try
        End Get
        Set(value As Guid)

            ' An empty value resets the form for choosing a new counterparty. It clears the name
            ' editor, moves focus to it and locks the grid. This branch does not change the
            ' counterparty stored in the row.
            If value = Guid.Empty Then

                ΕπωνυμιαButtonEdit.EditValue = Nothing
                ΕπωνυμιαButtonEdit.Focus()
                GridView1.OptionsBehavior.Editable = False


            Else
                ΠαραστατικάBindingSource.Current("ΣυναλλασσόμενοςGUID") = value
                ΦερεΣτοιχείαΣυναλλασσόμενουΑποΑναζητηση(value)
                ' Grid editing is enabled only after the new Guid is stored in the row and
                ' ΦερεΣτοιχείαΣυναλλασσόμενουΑποΑναζητηση has returned. If either step throws, the
                ' grid keeps its previous editable state.
                GridView1.OptionsBehavior.Editable = True
            End If

        End Set
    End Property

    ''' <summary>
    ''' The three extra party references, this one and the next two, follow the same
    ''' read-with-fallback and skip-empty-on-write pattern.
    ''' </summary>
    Public Property _Συναλ2ΕντολέαςGUID As Guid
        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("Συναλ2ΕντολέαςGUID")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            If Not value = Guid.Empty Then ΠαραστατικάBindingSource.Current("Συναλ2ΕντολέαςGUID") = value
        End Set
    End Property

    Public Property _Συναλ3ΠαραλήπτηςGUID As Guid
        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("Συναλ3ΠαραλήπτηςGUID")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            If Not value = Guid.Empty Then ΠαραστατικάBindingSource.Current("Συναλ3ΠαραλήπτηςGUID") = value
        End Set
    End Property
    Public Property _Συναλ4ΤελικόςΑγοραστήςGUID As Guid
        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("Συναλ4ΤελικόςΑγοραστήςGUID")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            If Not value = Guid.Empty Then ΠαραστατικάBindingSource.Current("Συναλ4ΤελικόςΑγοραστήςGUID") = value
        End Set
    End Property

    ''' <summary>
    ''' The flag setters write True or False to the column and swallow any error. Setting a flag
    ''' while there is no current item does nothing and raises nothing.
    ''' </summary>
    Public Property _Αριθμημένο As Boolean
        Get
            Try
                Return CBool(ΠαραστατικάBindingSource.Current("Αριθμημένο"))
            Catch ex As Exception
                Return False
            End Try
        End Get

        Set(value As Boolean)
            Try
                If value = False Then value = False

                If value Then
                    ΠαραστατικάBindingSource.Current("Αριθμημένο") = True
                Else
                    ΠαραστατικάBindingSource.Current("Αριθμημένο") = False
                End If
            Catch ex As Exception

            End Try
        End Set
    End Property


    ''' <summary>
    ''' Same pattern as the numbered flag. An unreadable value reads as not pending.
    ''' </summary>
    Public Property _ΣεΕκκρεμότητα As Boolean
        Get
            Try
                Return CBool(ΠαραστατικάBindingSource.Current("ΣεΕκκρεμότητα"))
            Catch ex As Exception
                Return False
            End Try
        End Get

        Set(value As Boolean)
            Try
                If value = False Then value = False

                If value Then
                    ΠαραστατικάBindingSource.Current("ΣεΕκκρεμότητα") = True
                Else
                    ΠαραστατικάBindingSource.Current("ΣεΕκκρεμότητα") = False
                End If
            Catch ex As Exception

            End Try
        End Set
    End Property


    ''' <summary>
    ''' An unreadable printed flag reads as False, so such a row is treated as not yet printed.
    ''' </summary>
    Public Property _Εκτυπωμένο As Boolean
        Get
            Try
                Return CBool(ΠαραστατικάBindingSource.Current("Εκτυπωμένο"))
            Catch ex As Exception
                Return False
            End Try
        End Get

        Set(value As Boolean)
            Try
                If value = False Then value = False

                If value Then
                    ΠαραστατικάBindingSource.Current("Εκτυπωμένο") = True
                Else
                    ΠαραστατικάBindingSource.Current("Εκτυπωμένο") = False
                End If
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' An unreadable lock flag reads as False, so such a row is treated as unlocked. Writes fail
    ''' silently, like the other flags.
    ''' </summary>
    Public Property _Κλειδωμένο As Boolean
        Get
            Try
                Return CBool(ΠαραστατικάBindingSource.Current("Κλειδωμένο"))
            Catch ex As Exception
                Return False
            End Try
        End Get

        Set(value As Boolean)



            Try
                If value = False Then value = False

                If value Then
                    ΠαραστατικάBindingSource.Current("Κλειδωμένο") = True
                Else
                    ΠαραστατικάBindingSource.Current("Κλειδωμένο") = False
                End If
            Catch ex As Exception

            End Try
        End Set
    End Property


    ''' <summary>
    ''' Reads as an empty string on failure. Unlike the document-text setter, this setter swallows
    ''' write errors.
    ''' </summary>
    Public Property _ΔιεύθυνσηΠαράδοσης As String
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("ΔιεύθυνσηΠαράδοσης")
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
        Set(value As String)
            Try
                ΠαραστατικάBindingSource.Current("ΔιεύθυνσηΠαράδοσης") = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Guid.Empty is ignored on write, so a payment method once set cannot be cleared through this
    ''' property.
    ''' </summary>
    Public Property _ΤρόποςΠληρωμήςGUID As Guid
        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("ΤρόποςΠληρωμήςGUID")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            If Not value = Guid.Empty Then ΠαραστατικάBindingSource.Current("ΤρόποςΠληρωμήςGUID") = value
        End Set

    End Property


    ''' <summary>
    ''' Follows the same rule as the payment method: reads Guid.Empty on failure and never writes
    ''' Guid.Empty.
    ''' </summary>
    Public Property _ΚατηγορίαΦΠΑGUID As Guid
        Get
            Try
                Dim GUIDs As Guid
                GUIDs = ΠαραστατικάBindingSource.Current("ΚατηγορίαΦΠΑGUID")
                Return GUIDs
            Catch ex As Exception
                Return Guid.Empty
            End Try

        End Get
        Set(value As Guid)
            If Not value = Guid.Empty Then ΠαραστατικάBindingSource.Current("ΚατηγορίαΦΠΑGUID") = value
        End Set
    End Property

    ''' <summary>
    ''' Falls back to Date.MinValue, whereas the creation date falls back to today. Callers can
    ''' detect an unreadable document date by comparing the result with Date.MinValue. The setter is
    ''' unguarded.
    ''' </summary>
    Public Property _ΗμερομηνίαΠαραστατικού As Date
        Get
            Try
                Return CDate(ΠαραστατικάBindingSource.Current("ΗμερομηνίαΠαραστατικού"))
            Catch ex As Exception
                Return Date.MinValue
            End Try
        End Get
        Set(value As Date)
            ΠαραστατικάBindingSource.Current("ΗμερομηνίαΠαραστατικού") = value
        End Set
    End Property

End Class
