' Seeds the quantity-type lookup with three code/description rows: ελεγχοςΔημιουργιαΠινακα is
' called with the table and field names, then καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια once per row;
' the only state is the disposal flag.
Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Class ΑΑΔΕ_8_13_ΕιδοςΠοσοτητας : Implements IDisposable

    Private Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΕίδοςΠοσότητας"
    '------------------------------------------------------------------------------
    Private Const _1_Ονομα1Πεδίου As String = "Κωδικός"
    Private Const _2_Ονομα2Πεδίου As String = "Περιγραφή"
    '------------------------------------------------------------------------------

    Public Sub Ελεγχος()

        Call ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, "")

        ' Codes are passed as strings, not numbers, and every call repeats the same table and
        ' field constants, so renaming a column means changing only the constants above.
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("1", "Τεμάχια", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("2", "Κιλά", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("3", "Λίτρα", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)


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
