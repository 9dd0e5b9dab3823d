Imports System.Data.SqlClient

' The evteno2 database of the SQL Server stand-in (scripts/services.sh); each test puts in its own rows and takes them out.
Module Βάση
    Public ReadOnly Property Σύνδεση As String
        Get
            ' The environment variable wins. When it is unset or empty, a local server on port
            ' 1433 is used.
            Dim s As String = Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING")
            If String.IsNullOrEmpty(s) Then s = "Data Source=127.0.0.1,1433;Initial Catalog=evteno2;User ID=sa;Password=evteno2"
            Return s
        End Get
    End Property

    Private Function Εντολή(cn As SqlConnection, sql As String, τιμές() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, cn)
        For i As Integer = 0 To τιμές.Length - 1
            ' Parameters are named by position, @p0 for the first value, to match the SQL text.
            ' Nothing is sent as DBNull.Value, that is SQL NULL.
            cmd.Parameters.AddWithValue("@p" & i, If(τιμές(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Each call opens and closes its own connection, so no two statements share a transaction.
    ''' </summary>
    Public Sub Εκτέλεσε(sql As String, ParamArray τιμές() As Object)
        Using cn As New SqlConnection(Σύνδεση)
            cn.Open()
            Εντολή(cn, sql, τιμές).ExecuteNonQuery()
        End Using
    End Sub

    Public Function Τιμή(sql As String, ParamArray τιμές() As Object) As Object
        Using cn As New SqlConnection(Σύνδεση)
            cn.Open()
            Return Εντολή(cn, sql, τιμές).ExecuteScalar()
        End Using
    End Function
End Module
