' Builds and keeps in step two accent-folding maps of characters, one held in memory for search
' text typed by the user and one as a SQL Server function that triggers use to fill search
' columns. SearchAny_Από and SearchAny__Σε are paired by position, and the AppSearchAny table
' stores the same pairs one per row. The expected order is: construct with a connection string,
' then call SearchAny_Από__Σε__Αρχικοποίηση, which builds the schema if it is missing and then
' loads the pairs from the table. Once loaded, _SearchAny_new folds input text the same way the
' database folds stored columns.
Imports System.Data

Public Class Φίλτρο
    Implements IDisposable

    Private disposedValue As Boolean
    ''' <summary>
    ''' Connection string passed to every SQLExecuteFromString call; it is set only in the
    ''' constructor.
    ''' </summary>
    Private cn As String
    Private MdlExecuteSQL As New MdlExecuteSQL(cn)
    Private varTypes As New MDL_vartypes

    ''' <summary>
    ''' Source characters; the character at position i of this string is replaced by the character
    ''' at position i of SearchAny__Σε.
    ''' </summary>
    Public SearchAny_Από As String
    ''' <summary>
    ''' Target characters, aligned by position with SearchAny_Από; both strings are overwritten when
    ''' pairs are loaded from AppSearchAny.
    ''' </summary>
    Public SearchAny__Σε As String


#Region "IDisposable Support"
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Dispose only records that it has run; no field is released here.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
    Public Sub New(ConnStr As String)


        ' Start-aligned examples: 'Α' at 1 and 'ά' at 4 both map to 'A', and 'γ' at 7 maps to 'G'.
        Me.SearchAny_Από = "ΑΆαάΒβγΓdDδΔΕεΈέΖζΗηΉήΥυΎύΫϋΙιΊίΪϊYyhθΘkKκΚlLλΛΜμΝνjJξΞΟοΌόΩωΏώπΠpPσΣςρΡrRΤτφΦfFΧχΨψcC*,."
        Me.SearchAny__Σε = "AAAABBGGDDDDEEEEZZHHHHYYYYYYIIIIIIYYHUUKKKKLLLLMMNNJJJJOOOOVVVVPPPPSSSRRRRTTFFFFXXCCCC%.."
        Me.cn = ConnStr
        Me.MdlExecuteSQL = New MdlExecuteSQL(ConnStr) ' the field's initializer ran before cn was set
    End Sub
    ''' <summary>
    ''' Folds each character through the in-memory map and then upper-cases the result, so "αβγ"
    ''' gives positions 3, 6 and 7, which produce "ABG".
    ''' </summary>
    Public Function _SearchAny_new(Κείμενο As String) As String

        ' Empty input becomes the LIKE wildcard "%", which matches everything; Nothing throws here
        ' because .Length is read on a null reference.
        If Κείμενο.Length = 0 Then
            Κείμενο = "%"
            Return Κείμενο

        End If

        Dim i As Integer
        Dim κ As String
        Dim temp As Integer
        Dim new_char As String
        Dim new_str = ""
        temp = 0
        κ = ""
        new_char = ""
        For i = 1 To Κείμενο.Length
            κ = Mid(Κείμενο, i, 1)
            ' InStr returns the first match, so a character listed twice uses its first pairing; 0
            ' means the character is not mapped and passes through unchanged before UCase.
            temp = InStr(SearchAny_Από, κ)
            If temp > 0 Then new_char = Mid(SearchAny__Σε, temp, 1) Else new_char = κ
            new_str &= new_char
        Next i
        Κείμενο = new_str
        Return UCase(Κείμενο)


    End Function
    ''' <summary>
    ''' Creates the table, function, columns and triggers if AppSearchAny is absent, then replaces
    ''' the built-in defaults with the table's pairs; any exception is shown in a message box and
    ''' not rethrown.
    ''' </summary>
    Public Sub SearchAny_Από__Σε__Αρχικοποίηση()
        Try
            If Me.MdlExecuteSQL.ΥπάρχειΠίνακας("AppSearchAny") = False Then
                Me.ΚάνεΤο_SearchAny()
            End If

            Dim ds As New DataSet
            ds = Me.MdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα("Select Από, Σε From AppSearchAny")
            ' When ΚάνεΤο_SearchAny has just filled the table, the count is above 0 and the stored
            ' pairs are loaded. An empty table is refilled from the current in-memory strings
            ' instead.
            Select Case ds.Tables(0).Rows.Count
                Case Is > 0
                    Me.ΑνέθεσεΤιμες_SearchAny_Από_Εώς_ΑπόΠίνακα(ds)
                Case 0
                    Me.AppSearchAny_ΓέμισεΠίνακα_ΟτανΕίναιΑδειος()
            End Select


        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

    End Sub
    ''' <summary>
    ''' Removes every mapping row; any error is swallowed, so the caller gets no sign of failure.
    ''' </summary>
    Public Sub AppSearchAny_ΔιέγραψεΤιςΕγγρφέςΤουΠίνακα()
        Try
            Dim sql As String
            sql = "Delete from AppSearchAny"
            Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Inserts one row per position of SearchAny_Από, pairing it with the same position of
    ''' SearchAny__Σε; single quotes are doubled so that a quote character can be stored.
    ''' </summary>
    Public Sub AppSearchAny_ΓέμισεΠίνακα_ΟτανΕίναιΑδειος()
        Dim L = Len(SearchAny_Από)
        Dim i As Integer
        Dim από As String
        Dim σε As String
        Dim sql As String
        For i = 1 To L
            από = Mid(SearchAny_Από, i, 1)
            σε = Mid(SearchAny__Σε, i, 1)
            sql = "insert into AppSearchAny (Από, Σε) values (   '" & Replace(από, "'", "''") & "','" & Replace(σε, "'", "''") & "'   )"
            Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)
        Next i
    End Sub
    ''' <summary>
    ''' Rebuilds both strings row by row; each row adds one character to each string, so positions
    ''' stay paired whatever order the rows arrive in.
    ''' </summary>
    Private Sub ΑνέθεσεΤιμες_SearchAny_Από_Εώς_ΑπόΠίνακα(ds As DataSet)
        SearchAny_Από = ""
        SearchAny__Σε = ""
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            SearchAny_Από &= ds.Tables(0).Rows(i).Item("Από")
            SearchAny__Σε &= ds.Tables(0).Rows(i).Item("Σε")

        Next i
    End Sub
    ''' <summary>
    ''' Turns the user's '*' into the SQL LIKE wildcard '%'; a Nothing argument makes Replace throw,
    ''' and the Catch then returns "%".
    ''' </summary>
    Public Function ΦίλτροΓιαLike(Κείμενο As String) As String

        Try
            Κείμενο = Κείμενο.Replace("*", "%")
            ΦίλτροΓιαLike = Κείμενο
        Catch ex As Exception
            ΦίλτροΓιαLike = "%"

        End Try


    End Function

    ''' <summary>
    ''' Builds the whole database side in dependency order: mapping table and rows, then
    ''' dbo.SearchAny from those rows, then target columns, then triggers that call the function,
    ''' then a touch-update that makes the triggers fill existing rows.
    ''' </summary>
    Public Sub ΚάνεΤο_SearchAny()
        Me.MdlExecuteSQL.CreateNewTable_sql("AppSearchAny", True, True)
        Me.MdlExecuteSQL.AddNewColumn("AppSearchAny", "Από", (varTypes._nvarchar(1)))
        Me.MdlExecuteSQL.AddNewColumn("AppSearchAny", "Σε", (varTypes._nvarchar(1)))
        ' If the count query fails, the "9999" value is passed in as the fallback, which makes n
        ' nonzero so the table is not filled.
        Dim n = System.Convert.ToInt32(Me.MdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError("Select Count(*) from AppSearchAny", False, "9999"))
        If n = 0 Then
            Me.AppSearchAny_ΓέμισεΠίνακα_ΟτανΕίναιΑδειος()
        End If


        Dim από As String
        Dim σε As String
        Dim ds As DataSet
        Dim sql As String

        'σβήσε το Function
        sql = " /****** Object:  UserDefinedFunction [dbo].[SearchAny]    Script Date: 07/29/2009 14:21:12 ******/"
        sql &= " IF  EXISTS (SELECT * FROM dbo.sysobjects WHERE id = OBJECT_ID(N'[dbo].[SearchAny]') AND xtype in (N'FN', N'IF', N'TF'))"
        sql &= " DROP FUNCTION [dbo].[SearchAny]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, True)

        sql &= " /****** Object:  UserDefinedFunction [dbo].[SearchAny]    Script Date: 07/29/2009 14:21:38 ******/"
        sql &= " SET ANSI_NULLS OFF"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, True)
        sql &= " SET QUOTED_IDENTIFIER OFF"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, True)

        ' The function body repeats the client-side fold: it walks @value one character at a time,
        ' applies every mapping row, and returns UPPER of the result. NULL or empty input gives ''
        ' rather than the "%" that _SearchAny_new returns.
        sql = " CREATE FUNCTION [dbo].[SearchAny](@value varchar(8000)) RETURNS varchar(8000)  " & vbNewLine
        sql &= " AS  " & vbNewLine
        sql &= "BEGIN " & vbNewLine
        sql &= "  DECLARE   @i  int,  " & vbNewLine
        sql &= " " & vbTab & vbTab & "   @length  int,  " & vbNewLine
        sql &= " " & vbTab & vbTab & "   @character  char(1),  " & vbNewLine
        sql &= " " & vbTab & vbTab & "   @newValue  varchar(8000)  " & vbNewLine
        sql &= " IF ISNULL(@value, '') = '' RETURN ''  " & vbNewLine
        sql &= "  SELECT @length = LEN(@value), @newValue = ''  " & vbNewLine
        sql &= "  SET @i = 1  " & vbNewLine
        sql &= "  WHILE @i <= @length  " & vbNewLine
        sql &= " BEGIN " & vbNewLine
        sql &= "   SET @character = SUBSTRING(@value, @i, 1)  " & vbNewLine
        sql &= "       IF  @character IN ('~') SET @character= '~'  " & vbNewLine
        ds = New DataSet
        ds = Me.MdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα("Select Από, Σε From AppSearchAny")

        ' Adds one IF per row. Each IF tests the current @character, so a character produced by an
        ' earlier row can be matched again by a later row.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            από = ds.Tables(0).Rows(i).Item("Από")
            σε = ds.Tables(0).Rows(i).Item("Σε")
            sql &= "       IF @character IN ('" & Replace(από, "'", "''") & "')  SET @character= '" & Replace(σε, "'", "''") & "'" & vbNewLine


        Next i
        sql &= "    SET @newValue = @newValue + @character " & vbNewLine
        sql &= "    SET @i = @i + 1  " & vbNewLine
        sql &= "          End" & vbNewLine
        sql &= "   RETURN UPPER(@newValue)  " & vbNewLine
        sql &= "End" & vbNewLine

        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, True)

        ' Each search column is passed to AddNewColumn and then to ModifyColumn with the same
        ' nvarchar type.
        Me.MdlExecuteSQL.AddNewColumn("Είδη", "ΚωδικόςSearchAny", (varTypes._nvarchar()))
        Me.MdlExecuteSQL.ModifyColumn("Είδη", "ΚωδικόςSearchAny", varTypes._nvarchar())

        Me.MdlExecuteSQL.AddNewColumn("Είδη", "ΠεριγραφήSearchAny", (varTypes._nvarchar()))
        Me.MdlExecuteSQL.ModifyColumn("Είδη", "ΠεριγραφήSearchAny", varTypes._nvarchar())

        Me.MdlExecuteSQL.AddNewColumn("Είδη", "ΚωδικόςSearchAnyΕναλλΚωδ", (varTypes._nvarchar()))
        Me.MdlExecuteSQL.ModifyColumn("Είδη", "ΚωδικόςSearchAnyΕναλλΚωδ", varTypes._nvarchar())

        Me.MdlExecuteSQL.AddNewColumn("Συναλλασσόμενοι", "ΚωδικόςSearchAny", (varTypes._nvarchar()))
        Me.MdlExecuteSQL.ModifyColumn("Συναλλασσόμενοι", "ΚωδικόςSearchAny", varTypes._nvarchar())

        Me.MdlExecuteSQL.AddNewColumn("Συναλλασσόμενοι", "ΕπωνυμίαSearchAny", (varTypes._nvarchar()))
        Me.MdlExecuteSQL.ModifyColumn("Συναλλασσόμενοι", "ΕπωνυμίαSearchAny", varTypes._nvarchar())

        Me.MdlExecuteSQL.AddNewColumn("ΕίδηBarCodes", "ΚωδικόςSearchAny", (varTypes._nvarchar()))
        Me.MdlExecuteSQL.ModifyColumn("ΕίδηBarCodes", "ΚωδικόςSearchAny", varTypes._nvarchar())

        Me.MdlExecuteSQL.AddNewColumn("ΕίδηΠρομηθευτές", "ΚωδικόςSearchAny", (varTypes._nvarchar()))
        Me.MdlExecuteSQL.ModifyColumn("ΕίδηΠρομηθευτές", "ΚωδικόςSearchAny", varTypes._nvarchar())

        Me.MdlExecuteSQL.AddNewColumn("Παρτίδες", "ΚωδικόςSearchAny", (varTypes._nvarchar()))
        Me.MdlExecuteSQL.ModifyColumn("Παρτίδες", "ΚωδικόςSearchAny", varTypes._nvarchar())

        ' Each trigger is dropped if it exists and then recreated, so running this method again
        ' replaces the earlier definition.
        sql = " IF  EXISTS (SELECT * FROM sys.triggers WHERE object_id = OBJECT_ID(N'[dbo].[tr_Είδη_ΗμερομηνίαΕνημέρωσης]')) DROP TRIGGER [dbo].[tr_Είδη_ΗμερομηνίαΕνημέρωσης]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        ' On insert or update, the row is recomputed through Inserted joined on ID: the update
        ' timestamp and the three folded columns for code, alternative code and description.
        sql = "  CREATE TRIGGER [dbo].[tr_Είδη_ΗμερομηνίαΕνημέρωσης] ON [dbo].[Είδη] FOR UPDATE, INSERT  AS"
        sql &= "  UPDATE [Είδη] SET [Είδη].ΗμερομηνίαΕνημέρωσης=getdate() "
        sql &= "                   ,[Είδη].ΚωδικόςSearchAny=dbo.SearchAny(Inserted.Κωδικός) "
        sql &= "                   ,[Είδη].ΚωδικόςSearchAnyΕναλλΚωδ =dbo.SearchAny(Inserted.ΕναλλακτικόςΚωδικός) "
        sql &= "                   ,[Είδη].ΠεριγραφήSearchAny=dbo.SearchAny(Inserted.Περιγραφή)"
        sql &= "  FROM [Είδη] INNER JOIN Inserted ON [Είδη].[ID]= Inserted.[ID]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = " IF  EXISTS (SELECT * FROM sys.triggers WHERE object_id = OBJECT_ID(N'[dbo].[tr_Συναλλασσόμενοι_Ενημέρωση]')) DROP TRIGGER [dbo].[tr_Συναλλασσόμενοι_Ενημέρωση]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = "  CREATE TRIGGER [dbo].[tr_Συναλλασσόμενοι_Ενημέρωση] ON [dbo].[Συναλλασσόμενοι] FOR UPDATE, INSERT  AS"
        sql &= "  UPDATE [Συναλλασσόμενοι] SET [Συναλλασσόμενοι].ΚωδικόςSearchAny=dbo.SearchAny(Inserted.Κωδικός) ,[Συναλλασσόμενοι].ΕπωνυμίαSearchAny=dbo.SearchAny(Inserted.Επωνυμία)"
        sql &= "  FROM [Συναλλασσόμενοι] INNER JOIN Inserted ON [Συναλλασσόμενοι].[ID]= Inserted.[ID]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)


        sql = " IF  EXISTS (SELECT * FROM sys.triggers WHERE object_id = OBJECT_ID(N'[dbo].[tr_ΕίδηBarCodes_Ενημέρωση]')) DROP TRIGGER [dbo].[tr_ΕίδηBarCodes_Ενημέρωση]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = "  CREATE TRIGGER [dbo].[tr_ΕίδηBarCodes_Ενημέρωση] ON [dbo].[ΕίδηBarCodes] FOR UPDATE, INSERT  AS"
        sql &= "  UPDATE [ΕίδηBarCodes] SET [ΕίδηBarCodes].ΚωδικόςSearchAny=dbo.SearchAny(Inserted.BarCode)"
        sql &= "  FROM [ΕίδηBarCodes] INNER JOIN Inserted ON [ΕίδηBarCodes].[ID]= Inserted.[ID]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = " IF  EXISTS (SELECT * FROM sys.triggers WHERE object_id = OBJECT_ID(N'[dbo].[tr_ΕίδηΠρομηθευτές_Ενημέρωση]')) DROP TRIGGER [dbo].[tr_ΕίδηΠρομηθευτές_Ενημέρωση]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = "  CREATE TRIGGER [dbo].[tr_ΕίδηΠρομηθευτές_Ενημέρωση] ON [dbo].[ΕίδηΠρομηθευτές] FOR UPDATE, INSERT  AS"
        sql &= "  UPDATE [ΕίδηΠρομηθευτές] SET [ΕίδηΠρομηθευτές].ΚωδικόςSearchAny=dbo.SearchAny(Inserted.ΚωδικοποίσήΤου)"
        sql &= "  FROM [ΕίδηΠρομηθευτές] INNER JOIN Inserted ON [ΕίδηΠρομηθευτές].[ID]= Inserted.[ID]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)


        sql = " IF  EXISTS (SELECT * FROM sys.triggers WHERE object_id = OBJECT_ID(N'[dbo].[tr_Παρτίδες_Ενημέρωση]')) DROP TRIGGER [dbo].[tr_Παρτίδες_Ενημέρωση]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = "  CREATE TRIGGER [dbo].[tr_Παρτίδες_Ενημέρωση] ON [dbo].[Παρτίδες] FOR UPDATE, INSERT  AS"
        sql &= "  UPDATE [Παρτίδες] SET [Παρτίδες].ΚωδικόςSearchAny=dbo.SearchAny(Inserted.Κωδικός)"
        sql &= "  FROM [Παρτίδες] INNER JOIN Inserted ON [Παρτίδες].[ID]= Inserted.[ID]"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        ' These touch-updates fire the UPDATE triggers created above, which overwrite the
        ' placeholder ' ' with the folded values for every existing row. The triggers must
        ' therefore be created before these statements run.
        sql = "UPDATE    Είδη SET ΚωδικόςSearchAny = N' ' "
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = "UPDATE    Συναλλασσόμενοι SET ΚωδικόςSearchAny = N' '"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = "UPDATE    ΕίδηBarCodes SET ΚωδικόςSearchAny = N' '"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = "UPDATE    ΕίδηΠρομηθευτές SET ΚωδικόςSearchAny = N' '"
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)

        sql = "UPDATE    Είδη SET ΚωδικόςSearchAnyΕναλλΚωδ = N' ' "
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)
        sql = "UPDATE    Παρτίδες SET ΚωδικόςSearchAny = N' ' "
        Me.MdlExecuteSQL.SQLExecuteFromString(cn, sql, False)
    End Sub


End Class
