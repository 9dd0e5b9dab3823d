' Sends one table name, three column names and eight fixed VAT category rows to shared
' ΕλεγχοςΒασης helpers. Ελεγχος passes the names alone first, then each row as code, description
' and rate. Dispose holds no resources and only sets a flag.
Imports zenmetor.ΕΛΕΓΧΟΣ.ΕλεγχοςΒασης
Namespace ΑΑΔΕ.ΕλεγχοςΒασης
    Friend Class ΑΑΔΕ_8_02_ΚατηγοριαΦΠΑ
        Implements IDisposable
        ''' <summary>
        ''' Every call in Ελεγχος uses these four names, so changing one affects the table call and
        ''' all eight row calls at once.
        ''' </summary>
        Private Const _0_ΟνομαΠίνακα As String = "ΑΑΔΕΚατηγορίαΦΠΑ"
        Private Const _1_Ονομα1Πεδίου As String = "Κωδικός"
        Private Const _2_Ονομα2Πεδίου As String = "ΠεριπτώσειςΠοσοστούΦΠΑ"
        Private Const _3_Ονομα3Πεδίου As String = "ΠοσοστόΦΠΑ"
        ''' <summary>
        ''' Runs the name-only helper before the row calls, which reuse exactly the same four names.
        ''' </summary>
        Public Sub Ελεγχος()
            ΕλεγχοςΒασης.ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)

            ΕλεγχοςΒασης.καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("1", "ΦΠΑ συντελεστής 24%", "24", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
            ΕλεγχοςΒασης.καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("2", "ΦΠΑ συντελεστής 13%", "13", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
            ΕλεγχοςΒασης.καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("3", "ΦΠΑ συντελεστής 6%", "6", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
            ΕλεγχοςΒασης.καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("4", "ΦΠΑ συντελεστής 17%", "17", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
            ΕλεγχοςΒασης.καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("5", "ΦΠΑ συντελεστής 9%", "9", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
            ΕλεγχοςΒασης.καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("6", "ΦΠΑ συντελεστής 4%", "4", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
            ΕλεγχοςΒασης.καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("7", "ΦΠΑ συντελεστής 0%", "0", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)
            ΕλεγχοςΒασης.καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια("8", "Εγγραφές χωρίς ΦΠΑ (πχ Μισθοδοσία, Αποσβέσεις", "-", _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου)

        End Sub

#Region "IDisposable Support"
        Private disposedValue As Boolean ' To detect redundant calls

        Protected Overridable Sub Dispose(disposing As Boolean)
            ' Neither branch releases anything; only the flag set below changes.
            If Not Me.disposedValue Then
                If disposing Then
                End If

            End If
            ' Set unconditionally, so repeated Dispose calls still leave it True.
            Me.disposedValue = True
        End Sub


        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class

End Namespace
