' Seeds the line-type lookup, which unlike the two-field tables carries a remarks column. Ελεγχος
' passes all three field names to ελεγχοςΔημιουργιαΠινακα, then inserts seven rows through
' καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια, each with code, description and remarks followed by the
' table and field constants. No state is shared besides the disposal flag.
Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Class ΑΑΔΕ_8_16_ΕιδοςΓραμμης : Implements IDisposable

    Private Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΕίδοςΓραμμής"
    '------------------------------------------------------------------------------
    Private Const _1_Ονομα1Πεδίου As String = "Κωδικός"
    Private Const _2_Ονομα2Πεδίου As String = "Περιγραφή"
    ''' <summary>
    ''' Holds the third field name despite the 2 in its identifier; both the table call and every
    ''' row call pass it in the last position.
    ''' </summary>
    Private Const _3_Ονομα2Πεδίου As String = "Παρατηρήσεις"
    '------------------------------------------------------------------------------

    Public Sub Ελεγχος()

        Call ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)

        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("1", "Ειδική Γραμμή Παρακρατούμενων Φόρων", "Ανενεργός -για μελλοντική χρήση", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        ' Rows with nothing to note pass an empty remarks value rather than leaving the argument
        ' out, since the three-field helper takes all seven arguments.
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("2", "Γραμμή Τέλους με Φ.Π.Α.", "", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("3", "Γραμμή Λοιπών Φόρων με Φ.Π.Α.", "", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("4", "Ειδική Γραμμή Χαρτοσήμου", "Ανενεργός -για μελλοντική χρήση", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("5", "Ειδική Γραμμή Κρατήσεων", "Ανενεργός -για μελλοντική χρήση", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("6", "Δωροεπιταγή", "", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        ' The remarks restrict this code to certain document types, but the restriction is only
        ' stored as text and nothing in this class enforces it.
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("7", "Αρνητικό πρόσημο αξιών", "Έγκυρο μόνο στις περιπτώσεις των παραστατικών 17.3, 17.4, 17.5 και 17.6 και υποδηλώνει ότι τα ποσά των αξιών της γραμμής είναι αρνητικά", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)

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
