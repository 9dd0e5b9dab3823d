' Asks a Yes/No save question with a question icon and Yes as the default, and returns True only
' when Yes is chosen.
Imports System.Windows.Forms

Public Module μηνυματα
    Public Function ναΑποθηκευτουνΟιΑλλαγες( _
Optional ByVal _text As String = "Να αποθηκευτούν οι αλλαγές;", Optional ByVal _τίτλος As String = "Αποθήκευση") As Boolean

        Try
            If MessageBox.Show(_text, _τίτλος, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure while showing the box counts as No.
            Return False
        End Try

    End Function
End Module
