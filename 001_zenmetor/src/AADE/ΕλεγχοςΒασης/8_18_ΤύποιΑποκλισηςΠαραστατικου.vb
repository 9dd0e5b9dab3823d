' Seeds the document-deviation-type lookup with four rows of code, description and long remarks
' text. Ελεγχος gives ελεγχοςΔημιουργιαΠινακα the table name and three field names, then calls
' καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια for codes "1" to "4" with the same constants. Unlike the
' earlier tables in this namespace the class is Public, so it can be reached from outside its
' assembly.
Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Public Class ΑΑΔΕ_8_18_ΤύποιΑποκλισηςΠαραστατικου : Implements IDisposable

    ''' <summary>
    ''' Every call in Ελεγχος reads the table name from this constant, so changing it here retargets
    ''' all of them at once.
    ''' </summary>
    Private Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΤύποιΑποκλισηςΠαραστατικου"
    '------------------------------------------------------------------------------
    Private Const _1_Ονομα1Πεδίου As String = "Κωδικός"
    Private Const _2_Ονομα2Πεδίου As String = "Περιγραφή"
    Private Const _3_Ονομα2Πεδίου As String = "Παρατηρήσεις"
    '------------------------------------------------------------------------------

    Public Sub Ελεγχος()

        Call ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)

        ' Each remarks value lists the document types the code may be used with; these lists are
        ' stored as plain text and nothing in this class checks them.
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("1", "Διαβίβαση Παράλειψης από Λήπτη", "Χρησιμοποιείται αυτή η τιμή για Διαβίβαση Δεδομένων από τον Λήπτη λόγω Παράλειψης Διαβίβασης του Εκδότη. Επιτρεπτοί τύποι παραστατικών: 1.1, 1.6, 2.1, 2.4, 5.2, 8.1 και 8.2", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("2", "Διαβίβαση Παράλειψης από Εκδότη", "Χρησιμοποιείται αυτή η τιμή για Διαβίβαση Δεδομένων από τον Εκδότη, στην περίπτωση που συμφωνεί με την επισήμανση του Λήπτη περί παράλειψης διαβίβασης από μέρους του (εκδότη) Επιτρεπτοί τύποι παραστατικών: 11.3, 11.4, 13.1, και 13.31", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("3", "Διαβίβαση Απόκλισης από Λήπτη", "Χρησιμοποιείται αυτή η τιμή για Διαβίβαση Δεδομένων (μη αντικριζόμενα παραστατικά) από τον Λήπτη λόγω Απόκλισης Διαβίβασης Δεδομένων από τον Εκδότη Επιτρεπτοί τύποι παραστατικών: 11.3, 11.4, 13.1, και 13.31 (Ειδικά και αποκλειστικά για παραστατικά που εκδόθηκαν εντός του 2021 οι επιτρεπτοί τύποι είναι οι 1.1 και 5.2)", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("4", "Διαβίβαση Απόκλισης από Εκδότη", "Χρησιμοποιείται αυτή η τιμή για Διαβίβαση Δεδομένων από τον Εκδότη, στην περίπτωση που συμφωνεί με την επισήμανση του Λήπτη «Απόκλιση Διαβίβασης» στον αντικριζόμενο Τύπο Παραστατικού Α1 που είχε διαβιβάσει στον Λήπτη Επιτρεπτοί τύποι παραστατικών: 11.3, 11.4, 13.1, και 13.31", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)

    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Set on the first Dispose call and never cleared; since neither branch does any work, later
    ''' calls change nothing.
    ''' </summary>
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
