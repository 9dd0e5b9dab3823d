' Seeds the special-document-category lookup with four rows of code, description and remarks.
' Ελεγχος first passes the table and three field names to ελεγχοςΔημιουργιαΠινακα, then makes one
' καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια call per row, codes "1" to "4" in order. The class is
' Public and its only state is the disposal flag.
Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Public Class ΑΑΔΕ_8_19_ΕιδικήΚατηγορίαΠαραστατικού : Implements IDisposable

    Private Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΕιδικήΚατηγορίαΠαραστατικού"
    '------------------------------------------------------------------------------
    Private Const _1_Ονομα1Πεδίου As String = "Κωδικός"
    Private Const _2_Ονομα2Πεδίου As String = "Περιγραφή"
    Private Const _3_Ονομα2Πεδίου As String = "Παρατηρήσεις"
    '------------------------------------------------------------------------------

    Public Sub Ελεγχος()

        Call ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)

        ' Only code "4" carries remarks; the other three pass an empty remarks value so the
        ' argument count stays the same.
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("1", "Επιδοτήσεις – !2461036656!F", "", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("2", "Έσοδα Λιανικής Ξενοδοχείων – Χρεώσεις Δωματίου", "", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("3", "Λογιστική Εγγραφή", "", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)
        Call καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("4", "Tax Free", "Έγκυρη τιμή μόνο για διαβίβαση μέσω erp ή έκδοση μέσω παρόχου ή timologio", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα2Πεδίου)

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

    ''' <summary>
    ''' Calls the protected overload with True and then GC.SuppressFinalize; a subclass can override
    ''' that overload to release its own resources.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
End Namespace
