' Creates tables of two or three nvarchar columns and inserts one row into them. The insert SQL is
' built from resource templates whose placeholders take the table name, the column names and the
' values. Each call opens its own connection from the Evteno2 connection string in the settings.
Imports FensaRo

Namespace ΑΑΔΕ.ΕλεγχοςΒασης
Module ΕλεγχοςΒασης
    Public Sub ελεγχοςΔημιουργιαΠινακα(_0_ΟνομαΠίνακα As String, _1_Ονομα1Πεδίου As String, _2_Ονομα2Πεδίου As String, Optional _3_Ονομα3Πεδίου As String = "")
        Using SQLExec As New MdlExecuteSQL(My.MySettings.Default.Evteno2ConnectionString)
            Using vartypes As New MDL_vartypes
                SQLExec.CreateNewTable_sql(_0_ΟνομαΠίνακα, True, True)

                SQLExec.AddNewColumn(_0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, vartypes._nvarchar)
                SQLExec.AddNewColumn(_0_ΟνομαΠίνακα, _2_Ονομα2Πεδίου, vartypes._nvarchar)

                ' An omitted or empty third name leaves a two-column table.
                If _3_Ονομα3Πεδίου <> "" Then


                    SQLExec.AddNewColumn(_0_ΟνομαΠίνακα, _3_Ονομα3Πεδίου, vartypes._nvarchar)
                End If

            End Using
        End Using


    End Sub
    Public Sub καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε2πεδια(_3_Τιμή1πεδίου As String, _4_Τιμή2πεδιου As String, _0_ΟνομαΠίνακα As String, _1_Ονομα1Πεδίου As String, _2_Ονομα2Πεδίου As String)
        Try
            Dim sqlΜε2Πεδια = My.Resources.ΕισαγωγηΤιμωνΣεΠινακαΜε2πεδια
            ' Only the values pass through ΤιμήΓιαSql; the table and column names go into the
            ' template unchanged.
            sqlΜε2Πεδια = String.Format(sqlΜε2Πεδια, _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, ΤιμήΓιαSql(_3_Τιμή1πεδίου), ΤιμήΓιαSql(_4_Τιμή2πεδιου))

            Using SQLexec2 As New MdlExecuteSQL(My.MySettings.Default.Evteno2ConnectionString)
                SQLexec2.ExecuteSQLScalar((sqlΜε2Πεδια))
            End Using

        Catch ex As Exception
            ' Any failure, whether in formatting or in the SQL, is shown in a message box and not
            ' rethrown, so callers cannot tell that the insert failed.
            MsgBox(ex.ToString)

        End Try
    End Sub
    Public Sub καταχωρησεΕιδοςΓραμμηςΣεΠινακαΜε3πεδια(_4_Τιμή1πεδίου As String, _5_Τιμή2πεδιου As String, _6_Τιμή3πεδιου As String, _0_ΟνομαΠίνακα As String, _1_Ονομα1Πεδίου As String, _2_Ονομα2Πεδίου As String, _3_Ονομα3Πεδίου As String)
        Try
            ' Follows the same steps as the two-column insert, but uses the three-column template.
            Dim sqlΜε2Πεδια = My.Resources.ΕισαγωγηΤιμωνΣεΠινακαΜε3πεδια
            sqlΜε2Πεδια = String.Format(sqlΜε2Πεδια, _0_ΟνομαΠίνακα, _1_Ονομα1Πεδίου, _2_Ονομα2Πεδίου, _3_Ονομα3Πεδίου, ΤιμήΓιαSql(_4_Τιμή1πεδίου), ΤιμήΓιαSql(_5_Τιμή2πεδιου), ΤιμήΓιαSql(_6_Τιμή3πεδιου))

            Using SQLExec2 As New MdlExecuteSQL(My.MySettings.Default.Evteno2ConnectionString)
                SQLExec2.ExecuteSQLScalar((sqlΜε2Πεδια))
            End Using

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try
    End Sub

    Private Function ΤιμήΓιαSql(τιμή As String) As String
        ' Nothing passes through unchanged; otherwise each apostrophe is doubled so the value
        ' stays inside its quoted SQL literal.
        If τιμή Is Nothing Then Return τιμή
        Return τιμή.Replace("'", "''")
    End Function

End Module

End Namespace
