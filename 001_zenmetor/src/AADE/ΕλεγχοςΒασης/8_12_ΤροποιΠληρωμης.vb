' Seeds a lookup of payment-method codes. Ελεγχος first hands the table name and both field names
' to ελεγχοςΔημιουργιαΠινακα, then passes seven code/description pairs, one per call, to
' καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια with the same names. The class keeps no state beyond its
' disposal flag, so an instance can be created, checked and disposed in one go.
Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Class ΑΑΔΕ_8_12_ΤροποιΠληρωμης : Implements IDisposable

    Private Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΤρόποιΠληρωμής"
    '------------------------------------------------------------------------------
    Private Const _1_Ονομα1Πεδίου As String = "Κωδικός"
    Private Const _2_Ονομα2Πεδίου As String = "Περιγραφή"
    '------------------------------------------------------------------------------

    Public Sub Ελεγχος()

        ' An empty string goes where the three-field tables pass their remarks field name; this
        ' call comes before the row calls and uses the same constants they do.
        Call ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, "")

        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("1", "Επαγ. Λογαριασμός Πληρωμών Ημεδαπής", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("2", "Επαγ. Λογαριασμός Πληρωμών Αλλοδαπής", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("3", "Μετρητά", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("4", "Επιταγή", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("5", "Επί Πιστώσει", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("6", "Web Banking", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("7", "POS / e-POS", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)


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
