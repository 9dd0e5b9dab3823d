Imports System.Data.SqlClient

''' <summary>
''' Runs SQL text on the connection string it was created with (or on the one a call names):
''' commands, first values, data sets, and the DDL helpers that add tables and columns.
''' </summary>
Public Class MdlExecuteSQL
    Implements IDisposable

    Private ReadOnly _connStr As String

    Public Sub New(ByVal connStr As String)
        _connStr = connStr
    End Sub

    Private Sub ΔείξεΤοΛάθος(ByVal ex As Exception, ByVal sql As String, ByVal ΝαΕμφανιστεί As Boolean)
        If ΝαΕμφανιστεί Then MessageBox.Show(ex.Message & vbCrLf & vbCrLf & sql, "SQL", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' The first value of the first row; Nothing when there is no row. Errors are thrown.
    ''' </summary>
    Private Function ΠρώτηΤιμή(ByVal connStr As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(connStr), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Function SQLExecuteFromString(ByVal connStr As String, ByVal sql As String, Optional ByVal ΜεΜήνυμαΛάθους As Boolean = True) As Boolean
        Try
            Using cn As New SqlConnection(connStr), cmd As New SqlCommand(sql, cn)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            ΔείξεΤοΛάθος(ex, sql, ΜεΜήνυμαΛάθους)
            Return False
        End Try
    End Function

    Public Function ExecuteNonQuery(ByVal sql As String, ByVal ΜεΜήνυμαΛάθους As Boolean) As Boolean
        Return SQLExecuteFromString(_connStr, sql, ΜεΜήνυμαΛάθους)
    End Function

    Public Function ExecuteSQLScalar(ByVal sql As String) As Object
        Return ΠρώτηΤιμή(_connStr, sql)
    End Function

    ''' <summary>
    ''' The first value as text ("" for NULL); ΤιμήΑνΛάθος when the query fails or returns no row.
    ''' </summary>
    Public Function SQLExecuteFromStringReturnFirstValueOrError(ByVal connStr As String, ByVal sql As String, ByVal ΜεΜήνυμαΛάθους As Boolean, ByVal ΤιμήΑνΛάθος As String) As String
        Try
            Dim τιμή As Object = ΠρώτηΤιμή(connStr, sql)
            If τιμή Is Nothing Then Return ΤιμήΑνΛάθος
            If IsDBNull(τιμή) Then Return ""
            Return Convert.ToString(τιμή)
        Catch ex As Exception
            ΔείξεΤοΛάθος(ex, sql, ΜεΜήνυμαΛάθους)
            Return ΤιμήΑνΛάθος
        End Try
    End Function

    Public Function SQLExecuteFromStringReturnFirstValueOrError(ByVal connStr As String, ByVal sql As String, ByVal ΜεΜήνυμαΛάθους As Boolean) As String
        Return SQLExecuteFromStringReturnFirstValueOrError(connStr, sql, ΜεΜήνυμαΛάθους, "Error")
    End Function

    Public Function SQLExecuteFromStringReturnFirstValueOrError(ByVal sql As String, ByVal ΜεΜήνυμαΛάθους As Boolean, ByVal ΤιμήΑνΛάθος As String) As String
        Return SQLExecuteFromStringReturnFirstValueOrError(_connStr, sql, ΜεΜήνυμαΛάθους, ΤιμήΑνΛάθος)
    End Function

    ''' <summary>
    ''' The first value as a number; 0 when it is not one, is NULL, or the query fails.
    ''' </summary>
    Public Function SQLExecuteFromStringReturnFirstNumericlValueOrZero(ByVal sql As String, ByVal ΜεΜήνυμαΛάθους As Boolean) As Decimal
        Try
            Dim τιμή As Object = ΠρώτηΤιμή(_connStr, sql)
            If τιμή Is Nothing OrElse IsDBNull(τιμή) Then Return 0
            If TypeOf τιμή Is Boolean Then Return If(CBool(τιμή), 1, 0)
            If IsNumeric(τιμή) Then Return Convert.ToDecimal(τιμή)
            Return 0
        Catch ex As Exception
            ΔείξεΤοΛάθος(ex, sql, ΜεΜήνυμαΛάθους)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The first value as a Guid; Nothing when it is not one, is NULL, or the query fails.
    ''' </summary>
    Public Function SQLExecuteFromStringReturnFirstGUIDValueOrNULL(ByVal connStr As String, ByVal sql As String, ByVal ΜεΜήνυμαΛάθους As Boolean) As Object
        Try
            Dim τιμή As Object = ΠρώτηΤιμή(connStr, sql)
            If TypeOf τιμή Is Guid Then Return τιμή
            Dim g As Guid
            If τιμή IsNot Nothing AndAlso Not IsDBNull(τιμή) AndAlso Guid.TryParse(τιμή.ToString, g) Then Return g
            Return Nothing
        Catch ex As Exception
            ΔείξεΤοΛάθος(ex, sql, ΜεΜήνυμαΛάθους)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The rows of one query in table 0 of a new DataSet; Nothing when the query fails.
    ''' </summary>
    Public Function SelectRows_ToDataset_ΜεΕνανΠίνακα(ByVal connStr As String, ByVal sql As String) As DataSet
        Try
            Dim ds As New DataSet
            Using da As New SqlDataAdapter(sql, connStr)
                da.Fill(ds)
            End Using
            Return ds
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function SelectRows_ToDataset_ΜεΕνανΠίνακα(ByVal sql As String) As DataSet
        Return SelectRows_ToDataset_ΜεΕνανΠίνακα(_connStr, sql)
    End Function

    ''' <summary>
    ''' One table a row of ερωτήματα: (i, 0) is the query, (i, 1) the name of its table.
    ''' </summary>
    Public Function SelectRows_ToDataset_ΜεΠολλούςΠίνακες(ByVal connStr As String, ByVal ερωτήματα(,) As String) As DataSet
        Dim ds As New DataSet
        Using cn As New SqlConnection(connStr)
            cn.Open()
            For i As Integer = 0 To ερωτήματα.GetUpperBound(0)
                Using da As New SqlDataAdapter(ερωτήματα(i, 0), cn)
                    da.Fill(ds, ερωτήματα(i, 1))
                End Using
            Next
        End Using
        Return ds
    End Function

    ''' <summary>
    ''' The first ΠλήθοςΣτηλών values of every row, the values of a row separated by a space and
    ''' the rows by new lines.
    ''' </summary>
    Public Function ΦέρεΠολλάΑποτελέσματαΣεString_FromSQLCommand(ByVal sql As String, ByVal ΠλήθοςΣτηλών As Integer) As String
        Dim γραμμές As New List(Of String)
        Using ds As DataSet = SelectRows_ToDataset_ΜεΕνανΠίνακα(sql)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each r As DataRow In ds.Tables(0).Rows
                Dim τιμές As New List(Of String)
                For c As Integer = 0 To Math.Min(ΠλήθοςΣτηλών, ds.Tables(0).Columns.Count) - 1
                    τιμές.Add(Convert.ToString(r(c)))
                Next
                γραμμές.Add(String.Join(" ", τιμές))
            Next
        End Using
        Return String.Join(vbCrLf, γραμμές)
    End Function

    Private Shared Function Όνομα(ByVal ΌνομαΑντικειμένου As String) As String
        Return "[" & ΌνομαΑντικειμένου.Replace("]", "]]") & "]"
    End Function

    Private Function Πλήθος(ByVal sql As String, ByVal ParamArray παράμετροι() As Object) As Integer
        Using cn As New SqlConnection(_connStr), cmd As New SqlCommand(sql, cn)
            For i As Integer = 0 To παράμετροι.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, παράμετροι(i))
            Next
            cn.Open()
            Return Convert.ToInt32(cmd.ExecuteScalar())
        End Using
    End Function

    Public Function ΥπάρχειΠίνακας(ByVal ΟνομαΠίνακα As String) As Boolean
        Try
            Return Πλήθος("SELECT COUNT(*) FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = @p0", ΟνομαΠίνακα) > 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function ΥπάρχειΣτήλη(ByVal ΟνομαΠίνακα As String, ByVal ΟνομαΣτήλης As String) As Boolean
        Return Πλήθος("SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = @p0 AND COLUMN_NAME = @p1", ΟνομαΠίνακα, ΟνομαΣτήλης) > 0
    End Function

    ''' <summary>
    ''' Creates the table when it is missing, with an id key (newid()) and a LastUpdate stamp
    ''' (getdate()) as asked. True when the table exists afterwards.
    ''' </summary>
    Public Function CreateNewTable_sql(ByVal ΟνομαΠίνακα As String, ByVal ΜεId As Boolean, ByVal ΜεLastUpdate As Boolean) As Boolean
        If ΥπάρχειΠίνακας(ΟνομαΠίνακα) Then Return True
        Dim στήλες As New List(Of String)
        If ΜεId Then στήλες.Add("[id] uniqueidentifier NOT NULL DEFAULT newid() PRIMARY KEY")
        If ΜεLastUpdate Then στήλες.Add("[LastUpdate] datetime NULL DEFAULT getdate()")
        If στήλες.Count = 0 Then στήλες.Add("[id] uniqueidentifier NULL")
        Return SQLExecuteFromString(_connStr, String.Format("CREATE TABLE {0} ({1})", Όνομα(ΟνομαΠίνακα), String.Join(", ", στήλες)), True)
    End Function

    ''' <summary>
    ''' Adds the column when the table lacks it, with the given default when there is one.
    ''' </summary>
    Public Function AddNewColumn(ByVal ΟνομαΠίνακα As String, ByVal ΟνομαΣτήλης As String, ByVal Τύπος As String, Optional ByVal ΠροεπιλεγμένηΤιμή As String = "") As Boolean
        Try
            If ΥπάρχειΣτήλη(ΟνομαΠίνακα, ΟνομαΣτήλης) Then Return True
        Catch ex As Exception
            Return False
        End Try
        Dim sql As String = String.Format("ALTER TABLE {0} ADD {1} {2}", Όνομα(ΟνομαΠίνακα), Όνομα(ΟνομαΣτήλης), Τύπος)
        If ΠροεπιλεγμένηΤιμή <> "" Then sql &= " DEFAULT " & ΠροεπιλεγμένηΤιμή
        Return SQLExecuteFromString(_connStr, sql, False)
    End Function

    Public Function ModifyColumn(ByVal ΟνομαΠίνακα As String, ByVal ΟνομαΣτήλης As String, ByVal Τύπος As String) As Boolean
        Return SQLExecuteFromString(_connStr, String.Format("ALTER TABLE {0} ALTER COLUMN {1} {2}", Όνομα(ΟνομαΠίνακα), Όνομα(ΟνομαΣτήλης), Τύπος), False)
    End Function

    Private Shared Function ΤύποςSQL(ByVal t As Type) As String
        Select Case Type.GetTypeCode(t)
            Case TypeCode.Boolean : Return "bit"
            Case TypeCode.Byte, TypeCode.Int16 : Return "smallint"
            Case TypeCode.Int32 : Return "int"
            Case TypeCode.Int64 : Return "bigint"
            Case TypeCode.Decimal : Return "decimal(38,6)"
            Case TypeCode.Single, TypeCode.Double : Return "float"
            Case TypeCode.DateTime : Return "datetime"
        End Select
        If t Is GetType(Guid) Then Return "uniqueidentifier"
        Return "nvarchar(max)"
    End Function

    ''' <summary>
    ''' Creates table ΟνομαΠίνακα with the columns of dt and inserts its rows, in one transaction.
    ''' </summary>
    Public Function εισαγωγηΠινακα_στηνΒασηΤουADA(ByVal dt As DataTable, ByVal ΟνομαΠίνακα As String, ByVal ΜεΜήνυμαΛάθους As Boolean) As Boolean
        Dim sql As String = ""
        Try
            Using cn As New SqlConnection(_connStr)
                cn.Open()
                Using tr As SqlTransaction = cn.BeginTransaction
                    Dim στήλες = dt.Columns.Cast(Of DataColumn).ToList
                    sql = String.Format("CREATE TABLE {0} ({1})", Όνομα(ΟνομαΠίνακα), String.Join(", ", στήλες.Select(Function(c) Όνομα(c.ColumnName) & " " & ΤύποςSQL(c.DataType))))
                    Using cmd As New SqlCommand(sql, cn, tr)
                        cmd.ExecuteNonQuery()
                    End Using
                    sql = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", Όνομα(ΟνομαΠίνακα), String.Join(", ", στήλες.Select(Function(c) Όνομα(c.ColumnName))), String.Join(", ", στήλες.Select(Function(c, i) "@p" & i)))
                    For Each r As DataRow In dt.Rows
                        Using cmd As New SqlCommand(sql, cn, tr)
                            For i As Integer = 0 To στήλες.Count - 1
                                cmd.Parameters.AddWithValue("@p" & i, r(i))
                            Next
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                    tr.Commit()
                End Using
            End Using
            Return True
        Catch ex As Exception
            ΔείξεΤοΛάθος(ex, sql, ΜεΜήνυμαΛάθους)
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
