' Seeds the marking lookup with two code/description rows, calling ελεγχοςΔημιουργιαΠινακα with
' the names below and then καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια for codes "1" and "2"; the class
' keeps no state beyond its disposal flag.
Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Class ΑΑΔΕ_8_15_Επισημανση : Implements IDisposable

    Private Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΕπισήμανση"
    '------------------------------------------------------------------------------
    Private Const _1_Ονομα1Πεδίου As String = "Κωδικός"
    ''' <summary>
    ''' Unaccented like the movement-purpose table's description field, and unlike the
    ''' payment-method and quantity-type tables.
    ''' </summary>
    Private Const _2_Ονομα2Πεδίου As String = "Περιγραφη"
    '------------------------------------------------------------------------------

    Public Sub Ελεγχος()

        ' This table has only code and description constants, so an empty string fills the
        ' third-field slot.
        Call ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, "")

        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("1", "Εκκαθάριση Πωλήσεων Τρίτων", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("2", "Αμοιβή από Πωλήσεις Τρίτων", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)


    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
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
End Namespace
