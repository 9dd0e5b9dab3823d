' Seeds the movement-purpose lookup with eight code/description rows. Ελεγχος calls
' ελεγχοςΔημιουργιαΠινακα once with the table and field names, then
' καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια once per row in code order, all with the same constants.
' The class holds only its disposal flag.
Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Class ΑΑΔΕ_8_14_ΣκοποςΔιακινησης : Implements IDisposable

    Private Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΣκοπόςΔιακίνησης"
    '------------------------------------------------------------------------------
    Private Const _1_Ονομα1Πεδίου As String = "Κωδικός"
    ''' <summary>
    ''' Spelled without the accent used for the description field in the payment-method,
    ''' quantity-type and line-type tables; the helpers receive this exact literal on every call in
    ''' this class.
    ''' </summary>
    Private Const _2_Ονομα2Πεδίου As String = "Περιγραφη"
    '------------------------------------------------------------------------------

    Public Sub Ελεγχος()

        Call ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, "")

        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("1", "Πώληση/Αγορά", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("2", "Πώληση/Αγορά για Λογαριασμό Τρίτων", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("3", "Δειγματισμός", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("4", "Έκθεση", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("5", "Επιστροφή", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("6", "Φύλαξη", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        ' The description holds two spaces between its words and is passed exactly as written.
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("7", "Επεξεργασία  Συναρμολόγηση", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια("8", "Μεταξύ Εγκαταστάσεων Οντότητας", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου)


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
