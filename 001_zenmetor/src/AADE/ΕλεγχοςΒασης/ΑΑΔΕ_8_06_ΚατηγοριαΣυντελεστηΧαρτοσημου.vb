' Fills a lookup table of stamp-duty rate categories: one call receives the table name and its
' three field names, then four calls each pass one row's code, description and rate along with the
' same names. The rate is passed as text, so the fourth row carries the word "ποσό" instead of a
' number, and the numeric rates use a dot as decimal separator.
Imports FensaRo.Utils
Imports System.Data.OleDb

Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Class ΑΑΔΕ_8_06_ΚατηγοριαΣυντελεστηΧαρτοσημου
    Implements IDisposable
    ''' <summary>
    ''' Every call in Ελεγχος shares these four names, so renaming one here changes both the table
    ''' call and each row call.
    ''' </summary>
    Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου"
    Const _1_Ονομα1Πεδίου As String = "Κωδικός"
    Const _2_Ονομα2Πεδίου As String = "ΠεριπτώσειςΠοσοστώνΧαρτοσήμων"
    Const _3_Ονομα3Πεδίου As String = "ΠοσοστόΧαρτ"

    Sub Ελεγχος()
        ΕλεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)

        καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("1", "Συντελεστής 1,2%. Αμοιβές από μισθούς (Ειδική κατηγορία) που υπόκεινται σε τέλος χαρτοσήμου", "1.2", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
        καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("2", "Συντελεστής 2,4%. Χαρτόσημο τιμολογίων αγοράς : 2,4% αν ο αγοραστής είναι ΑΕ ή ΕΠΕ, σύμφωνα με το άρθρο 15 § 1α του ΚΝΤΧ", "2.4", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
        καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("3", "Συντελεστής 3,6%. 1) Χαρτόσημο τιμολογίων αγοράς : 3,6% εάν ο αγοραστής είναι οποιοδήποτε άλλο πρόσωπο, σύμφωνα με τα άρθρα 13 § 1δ και 15 § 1α του ΚΝΤΧ. 2) «Τίτλος Κτήσης»", "3.6", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
        καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("4", "Λοιπές περιπτώσεις Χαρτοσήμου με αναγραφή ποσού ανά περίπτωση", "ποσό", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Neither branch releases anything; the method only records that disposal ran, and
        ' repeated calls just set the flag again.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
End Namespace
