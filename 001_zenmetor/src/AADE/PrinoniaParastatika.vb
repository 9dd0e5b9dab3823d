Imports System.Data.SqlClient

Namespace PRINONIA.Παραστατικα
''' <summary>
''' Finds the evteno2 document a received myDATA summary stands for: same issue day, counterparty
''' with the issuer's VAT number, same amount payable (to the cent).
''' </summary>
Module Παραστατικα
    Private Const sqlΤαιριάζουν As String = "FROM Παραστατικά INNER JOIN Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id " &
        "WHERE Παραστατικά.ΗμερομηνίαΠαραστατικού >= @από AND Παραστατικά.ΗμερομηνίαΠαραστατικού < @έως " &
        "AND Συναλλασσόμενοι.ΑΦΜ = @ΑΦΜ AND ROUND(ISNULL(Παραστατικά.Πληρωτέο, 0), 2) = @ποσό AND ISNULL(Παραστατικά.ΕίναιΑκυρωμένο, 0) = 0"

    Private Function Εκτέλεσε(sql As String, issueDate As Date, vatNumber As String, totalGrossValue As Decimal) As Object
        Using cn As New SqlConnection(My.Settings.Evteno2ConnectionString), cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@από", issueDate.Date)
            cmd.Parameters.AddWithValue("@έως", issueDate.Date.AddDays(1))
            cmd.Parameters.AddWithValue("@ΑΦΜ", If(vatNumber, ""))
            cmd.Parameters.AddWithValue("@ποσό", Math.Round(totalGrossValue, 2))
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Function GetΠληθοςΠαραστατικώνΠουΤαιριάζουν(issueDate As Date, vatNumber As String, totalGrossValue As Decimal) As Integer
        Return CInt(Εκτέλεσε("SELECT COUNT(*) " & sqlΤαιριάζουν, issueDate, vatNumber, totalGrossValue))
    End Function

    ''' <summary>The id of the first matching document, or the empty GUID when none matches.</summary>
    Public Function GetΠαραστατικοGUID(issueDate As Date, vatNumber As String, totalGrossValue As Decimal) As Object
        Dim id = Εκτέλεσε("SELECT TOP 1 Παραστατικά.id " & sqlΤαιριάζουν & " ORDER BY Παραστατικά.Αριθμός", issueDate, vatNumber, totalGrossValue)
        If id Is Nothing OrElse IsDBNull(id) Then Return Guid.Empty
        Return id
    End Function
End Module
End Namespace
