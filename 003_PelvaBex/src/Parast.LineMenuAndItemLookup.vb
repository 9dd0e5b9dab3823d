' Holds the Parast form's item lookups and the handlers behind the lines grid's context menu. The
' lookups build SQL text by putting quoted values in place of @ placeholders in resource queries.
' Code and description searches both pass through one shared routine, which counts the matches and
' then returns nothing, the single id, or the row the user picks in a grid dialog. Each menu
' handler first checks that the focused row's ΕίδουςGUID is not DBNull, then opens a TortaVex form
' for that item. ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών is raised while the document code is being
' applied, so the EditValueChanged handler ignores the changes this causes.
Imports FensaRo


Partial Public Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

    ' params

    ' SQL

    ' wait

    ' Vartypes

    ' Φερέ GUID Γραμμής_ΑποΤην Τελευταια Αγορα_Του Ειδούς_Απο Τον Προμηθευτη
    Private Function Φερε_GUIDΓραμμης_ΑποΤηνΤελευταιαΑγοραΤουΕίδουςΑποΤονΠρομηθευτη( _
                                        ByVal oΕίδουςGUID As Object) As Guid


        ' Any exception gives Nothing, which becomes Guid.Empty for a Guid result, so callers get
        ' one "not found" value for both failure and no match.
        Try
            Dim oΣυναλλασσόμενοςGUID As Object = _ΣυναλλασσόμενοςGUID
            ' The formatted date is put into the query without quotes, so any delimiters it needs
            ' must come from SQL_Date or the resource text itself.
            Dim sΗμερομηνίαΠαραστατικού = CL_Vartypes.SQL_Date(_ΗμερομηνίαΠαραστατικού)

            Dim sq As String = My.Resources.sqlΤοGUIDΓραμμήςΤΤΑ

            ' Placeholders are replaced as plain text, and each GUID is wrapped in single quotes,
            ' so a value X becomes 'X' in the query.
            sq = sq.Replace("@ΕίδουςGUID", String.Format("{0}{1}{0}", "'", oΕίδουςGUID))
            sq = sq.Replace("@ΣυναλλασσόμενοςGUID", String.Format("{0}{1}{0}", "'", oΣυναλλασσόμενοςGUID))
            sq = sq.Replace("@ΗμερομηνίαΠαραστατικού", sΗμερομηνίαΠαραστατικού)
            ' Single quotes in the pattern are doubled before it is wrapped, so A'B becomes 'A''B'
            ' and the string literal stays closed.
            sq = sq.Replace("@ΟμάδαΠαραστ_Like", String.Format("{0}{1}{0}", "'", Replace(ΟμαδαΠαραστατικων_Like, "'", "''")))


            ' A NULL result or no rows converts to Guid.Empty through the Guid return type.
            Return CL_ExecuteSQL.SQLExecuteFromStringReturnFirstGUIDValueOrNULL(My.Settings.evteno2ConnectionString, sq, False)

        Catch ex As Exception
            Return Nothing
        End Try

    End Function


    ' αναζήτηση ίσως βάσει κωδικού
    Private Function ΦέρεGUIDΕίδουςΜεΑναζήτησηΙσωςΒάσειΚωδικού(ByVal ΦίλτροΚωδικού As String) As Guid
        ' The filter goes through _SearchAny_new first, and the window title shows that
        ' transformed text, not the raw input.
        Dim sq As String = My.Resources.sqlΑναζήτησηΕίδουςΑπόΚωδικό
        ΦίλτροΚωδικού = _SearchAny_new(ΦίλτροΚωδικού)
        ' Quotes are doubled the same way as in the purchase lookup, so a code with an apostrophe
        ' still gives a valid literal.
        sq = sq.Replace("@Κωδικός", String.Format("'{0}'", Replace(ΦίλτροΚωδικού, "'", "''")))
        Return ΦέρεGUIDΕίδουςΜεΑναζήτησηSQL_Κωδικού_η_Περιγραφής(sq, "Αναζήτηση: " & ΦίλτροΚωδικού)
    End Function

    ' αναζήτηση ίσως βάσει περιγραφής
    Private Function ΦέρεGUIDΕίδουςΜεΑναζήτησηΙσωςΒάσειΠεριγραφής(ByVal ΦίλτροΠεριγραφής As String) As Guid
        ' Mirrors the code search, but fills @ΠεριγραφήSearchAny in the description query
        ' resource.
        Dim sq As String = My.Resources.sqlΑναζήτησηΕίδουςΑπόΠεριγραφή
        ΦίλτροΠεριγραφής = _SearchAny_new(ΦίλτροΠεριγραφής)
        sq = sq.Replace("@ΠεριγραφήSearchAny", String.Format("'{0}'", Replace(ΦίλτροΠεριγραφής, "'", "''")))
        Return ΦέρεGUIDΕίδουςΜεΑναζήτησηSQL_Κωδικού_η_Περιγραφής(sq, "Αναζήτηση: " & ΦίλτροΠεριγραφής)
    End Function

    ' αναζήτηση με δόση κωδικό/περιγραφή
    Private Function ΦέρεGUIDΕίδουςΜεΑναζήτησηSQL_Κωδικού_η_Περιγραφής(ByVal sq As String, _
                                                                     ByVal ΤιτλοςΠαραθυρουΑναζητησης As String) As Guid
        ' Runs the search twice when needed: once to count the matches, and again to take the id
        ' or to feed the picker, so one match never opens a dialog.
        Try

            Dim oId As New Guid

            ' The search SQL is wrapped as derived table t01, so it must be a single query that
            ' works as a subquery.
            Dim sqCount As String = String.Format("select count(*) from ({0}) as t01", sq)


            Dim i As Integer
            ' A failed count is treated as 0, which returns Guid.Empty with no dialog and no
            ' message.
            Try
                i = CL_ExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString, sqCount, True, "Error")
            Catch ex As Exception
                i = 0
            End Try

            ' With 0 matches the result is Guid.Empty, with exactly 1 the id column is read
            ' directly, and with more the user chooses in a grid.
            Select Case i

                Case Is <= 0
                    oId = Nothing

                Case 1
                    ' The search query must expose a column named id, because both this branch and
                    ' the dialog's .id depend on it.
                    Dim sqId As String = String.Format("select id from ({0}) as t01", sq)
                    oId = CL_ExecuteSQL.SQLExecuteFromStringReturnFirstGUIDValueOrNULL(My.Settings.evteno2ConnectionString, sqId, True)

                Case Is > 1
                    ' The dialog runs the original search SQL, not the count, so the user sees
                    ' every matching row.
                    Using f_GridViewDialog As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sq, True, True, True)
                        With f_GridViewDialog
                            .ΥποδιαιρεσηΜεγεθουςΠραθυρου = 6
                            .ΤιτλοςΠαραθυρου = ΤιτλοςΠαραθυρουΑναζητησης
                            ' The parameters object only supplies the decimals for price and
                            ' balance columns and is disposed before the dialog is shown.
                            Using CL_appParams As New GaltaRix.appParamsClass(My.Settings.evteno2ConnectionString)
                                CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΤιμήΧωρίςΦΠΑ", CL_appParams.ΔεκαδικάΤιμών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΤιμήΜεΦΠΑ", CL_appParams.ΔεκαδικάΤιμών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "Υπόλοιπο", CL_appParams.ΔεκαδικάΠοσοτήτων, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                CL_GridView.ΕμφάνισηΑρνητικώνΑριθμώνΚόκκινα(.GridView1, "ΤελικήΑξία")
                                CL_GridView.ΕμφάνισηΣτήληςΑριθμού_0_ΣανΑόρατο_ΣεΌλο(.GridView1)
                            End Using
                            .ShowDialog()
                            ' Only OK takes the picked id; cancelling leaves oId as New Guid,
                            ' which is Guid.Empty.
                            If .DialogResult = Windows.Forms.DialogResult.OK Then
                                oId = .id
                            End If
                        End With
                    End Using

            End Select

            Return oId

        Catch ex As Exception
            ' The full exception text is shown and Guid.Empty is returned, unlike the purchase
            ' lookup, which fails silently.
            MsgBox(ex.ToString)
            Return Nothing
        End Try

    End Function

    ' Φέρε Περιγ_Εναλλ_ΜΜ
    Private Function ΦέρεΠεριγΕναλλΜΜ(ByVal idΕναλλΜΜ As Object) As String
        ' This overload takes no connection string, and the id is quoted into the WHERE clause as
        ' given.
        Dim sq As String = String.Format("SELECT ΠεριγραφήΜΜ FROM ΕίδηΕναλλΜΜ WHERE id = '{0}'", idΕναλλΜΜ)

        Try
            ' Any exception gives an empty description.
            Return CL_ExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sq, False, "")
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ' Φέρε Την Αναλογία Με Βασικη MM
    Private Function ΦέρεΤηνΑναλογίαΜεΒασική(ByVal idΕναλλΜΜ As Object) As Decimal
        ' Reads the ratio of the chosen unit for the given id.
        Dim sq As String = String.Format("SELECT ΑναλογίαΜεΒασική FROM ΕίδηΕναλλΜΜ WHERE id = '{0}'", idΕναλλΜΜ)
        Try
            ' If the read fails the function returns 1, a ratio that leaves a quantity unchanged
            ' when multiplied.
            Return CL_ExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sq, False, "1")
        Catch ex As Exception
            Return 1
        End Try

    End Function

    ' Fάρε Την Τιμη Του Καθορισμένου Πεδίου Από Το Συγκεκριμένο Είδος(από το dataset που έχει γεμίσει)
    Private Function ΦερεΠεριεχομενουΠεδιουΕιδους_Decimal(ByVal DSΕιδους As DataSet, ByVal ΟνομαΠεδιου As String) As Decimal
        Try
            ' Reads the named field from the first row of the first table; no table, no row, no
            ' such column or a DBNull value throws, and the catch returns Nothing, i.e. 0D.
            Return DSΕιδους.Tables(0).Rows(0).Item(ΟνομαΠεδιου)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ' κλήσεις από grid
    ' ΔιαγραφήΓραμμήςToolStripMenuItem_Click
    Private Sub ΔιαγραφήΓραμμήςToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) _
                                                       Handles διαγραφήΓραμμήςToolStripMenuItem.Click
        ΔιαγραφήΕπιλεγμένωνΓραμμών()
    End Sub

    ' ΔιαγραφήΕπιλεγμένωνΓραμμών
    Private Sub ΔιαγραφήΕπιλεγμένωνΓραμμών()

        ' The focused line's id is read before any row is removed, since focus moves once rows are
        ' deleted.
        Try
            Dim oId As Object = GridView1.GetFocusedRowCellValue("id")

            ' The linked ΚινήσειςΕιδώνΜετασχηματισμοί rows get zero quantities in the database
            ' before the line leaves the grid.
            Dim sq As String = String.Format("UPDATE ΚινήσειςΕιδώνΜετασχηματισμοί SET Ποσότητα = 0, ΠοσότηταΠροσωρινή = 0 WHERE ΣεΚινήσειςΕιδώνGUID = '{0}'", oId.ToString)
            CL_ExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sq, False)
            ' Removes the selected rows from the grid only; the line's own database row is left to
            ' the form's later save.
            GridView1.DeleteSelectedRows()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' // ΑΡΙΘΜΗΣΕ ΤΙΣ ΓΡΑΜΜΕΣ ΠΑΛΙ.
        Try
            ' Renumbers Σειρά by row handle: after deleting the second of three lines, the
            ' remaining two become 1 and 2.
            For i As Integer = 1 To GridView1.RowCount
                GridView1.SetRowCellValue(i - 1, colΣειρά, i)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ' ΠροηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem_Click
    Private Sub ΠροηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                                     ByVal e As System.EventArgs) _
                                                                     Handles προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem.Click
        ' On a line with no item yet, the entries of the item (here and below) do nothing.
        If IsDBNull(GridView1.GetFocusedRowCellValue(colΕίδουςGUID)) Then Exit Sub
        ΠροηγούμενεςΚινήσειςΕίδουςΕμφάνισε(GridView1.GetFocusedRowCellValue("ΕίδουςGUID"), _ΣυναλλασσόμενοςGUID)
    End Sub

    ' ΠροηγούμενεςΚινήσειςΕίδουςΕμφάνισε
    Private Sub ΠροηγούμενεςΚινήσειςΕίδουςΕμφάνισε(ByVal oEidosGUID As Object, ByVal oΣυναλλGUID As Object)

        ' The current line's id is excluded below, so the line being edited never appears in its
        ' own history.
        Dim oΤρεχον_GUIDΓραμμής As Object = GridView1.GetFocusedRowCellValue("id")

        ' The dialog title is the item code and description as shown in the grid.
        Dim sTitle As String = String.Format("{0} - {1}", GridView1.GetFocusedRowCellDisplayText(colΚωδικόςΕίδους), GridView1.GetFocusedRowCellDisplayText(colΠεριγραφήΕίδους))

        ' The resource query gets a WHERE clause appended, so it must end where a WHERE can
        ' follow; the blank lines only keep the text apart.
        Dim sqCriterio As String = My.Resources.sqlΚινήσειςΕιδώνΑναΣυναλλ & vbCrLf & vbCrLf

        sqCriterio &= " WHERE     (ΚινήσειςΕιδών.ΕίδουςGUID = @ΕίδουςGUID) AND  "
        sqCriterio &= "          (Παραστατικά.ΣυναλλασσόμενοςGUID = @ΣυναλλGUID) and"
        ' The current line id is quoted directly into the text; a DBNull id from a new line yields
        ' its ToString text here.
        sqCriterio &= String.Format("          ΚινήσειςΕιδών.id <> '{0}'", oΤρεχον_GUIDΓραμμής.ToString)
        sqCriterio &= vbCrLf & vbCrLf
        sqCriterio &= " ORDER BY Παραστατικά.ΗμερομηνίαΠαραστατικού DESC"

        ' The placeholders are replaced only after the clause is assembled, because they appear in
        ' the appended text.
        sqCriterio = sqCriterio.Replace("@ΣυναλλGUID", String.Format("{0}{1}{0}", "'", oΣυναλλGUID.ToString))
        sqCriterio = sqCriterio.Replace("@ΕίδουςGUID", String.Format("{0}{1}{0}", "'", oEidosGUID))

        ' The dialog gets the same SQL, and the grid is also filled explicitly below with
        ' ΓέμισεGridView.
        Using f_GridViewDialog As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sqCriterio, False, True, True)
            Using CL_Utils As New Grid
                With f_GridViewDialog

                    .Text = sTitle

                    Try

                        ' λογος που τις εμφανίζω όλες είναι ότι μπορει να το αντιγράψω και σε άλλο παραστατικό, το οποίο ενδεχομένως να μην είναι της ίδιας χρήσης!!!!
                        CL_Utils.ΓέμισεGridView(My.Settings.evteno2ConnectionString, sqCriterio, .GridView1, False, False, False, False, False, False, False)

                        ' ρύθμισε τα sum
                        With CL_Utils
                            Try
                                ' CL_appParams here is a member of the form, not the local one
                                ' disposed in the search routine.
                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "Ποσότητα", CL_appParams.ΔεκαδικάΠοσοτήτων, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "Τιμή", CL_appParams.ΔεκαδικάΤιμών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)

                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "ΑξίαΕκπτωσης", CL_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "Αξία", CL_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "ΑξίαΦΠΑ", CL_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "ΤελικήΑξία", CL_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "ΠοσοστόΕκπτωσης", CL_appParams.ΔεκαδικάΠοσοστών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)

                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "ΤελικήΤιμήΧωρίςΦΠΑ", CL_appParams.ΔεκαδικάΤιμών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)
                                .ΡυθμίσειςΣτήληςΑριθμού(f_GridViewDialog.GridView1, "ΤελικήΤιμήΜεΦΠΑ", CL_appParams.ΔεκαδικάΤιμών, False, "", Grid.ΤυποςΑθροισματων.Κανένα, False, False)

                                ' ΕμφάνισηΣτήληςΑριθμού_0_ΣανΑόρατο
                                Dim formatCondition As New DevExpress.XtraGrid.StyleFormatCondition
                                ' One format condition object is passed for both discount columns.
                                .ΕμφάνισηΣτήληςΑριθμού_0_ΣανΑόρατο(formatCondition, f_GridViewDialog.GridView1, "ΠοσοστόΕκπτωσης")
                                .ΕμφάνισηΣτήληςΑριθμού_0_ΣανΑόρατο(formatCondition, f_GridViewDialog.GridView1, "ΑξίαΕκπτωσης")

                                ' κρύψε στήλες
                                f_GridViewDialog.GridView1.Columns("id").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("ΠαραστατικόGUID").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("ΕίδουςGUID").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("ΑξίαΕκπτωσης").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("ΚατηγορίαΦΠΑΕιδώνGUID").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("ΑξίαΦΠΑ").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("ΤελικήΑξία").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("Σειρά").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("ΚωδΠαραστατικού").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("Αριθμός").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("Κωδικός").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("Περιγραφή").VisibleIndex = -1
                                f_GridViewDialog.GridView1.Columns("ΣυναλλασσόμενοςGUID").VisibleIndex = -1

                            Catch ex As Exception
                                MsgBox(ex.ToString)
                            End Try
                        End With

                        ' The dialog opens only when history rows exist, with focus and the first
                        ' row already selected so Enter picks it at once.
                        If f_GridViewDialog.GridView1.RowCount > 0 Then
                            ' κάνε focus στο γριντβιου, να μπορεί να πατήσει enter 
                            f_GridViewDialog.GridView1.Focus()

                            ' οταν εμφανίζω παραπάνω από ένα πεδίο values στις αγορές.. θέλω να ξεκινάς επιλεγμένος από το πρώτο
                            f_GridViewDialog.GridView1.MoveFirst()

                            f_GridViewDialog.ShowDialog()
                        Else
                            ' With no rows, DialogResult is set to Cancel so the copy step below
                            ' is skipped and only the information message is shown.
                            f_GridViewDialog.DialogResult = Windows.Forms.DialogResult.Cancel
                            MessageBox.Show("Δεν υπάρχουν προηγούμενες κινήσεις.", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If


                        ' On OK the price and discount of the chosen past line are copied into the
                        ' focused line of this document.
                        If f_GridViewDialog.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' Εαν εχει GRIDVIEW το MODE να είναι EDIT
                            If GridView1.State = DevExpress.XtraGrid.Views.Grid.GridState.Editing Then
                                ' Να "επιβεβαιώσει" την αλλαγή... μην ζητήσει αποθήκευση των αλλαγών..
                                GridView1.SetFocusedValue(GridView1.EditingValue)
                            End If

                            Try
                                ' If the price cannot be read or written, the line gets 0 instead
                                ' of keeping a partial value.
                                GridView1.SetFocusedRowCellValue(colΤιμή, f_GridViewDialog.GridView1.GetFocusedRowCellValue("Τιμή"))
                            Catch ex As Exception
                                GridView1.SetFocusedRowCellValue(colΤιμή, 0)
                            End Try


                            Try
                                ' The discount percentage is copied the same way, with the same 0
                                ' fallback.
                                GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτωσης, f_GridViewDialog.GridView1.GetFocusedRowCellValue("ΠοσοστόΕκπτωσης"))
                            Catch ex As Exception
                                GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτωσης, 0)
                            End Try

                            ΚινήσειςΕιδώνBindingSource.EndEdit()

                        End If

                    Catch ex As Exception
                        ' Only the message is shown here, unlike the full exception text shown
                        ' elsewhere in this form.
                        MsgBox(ex.Message.ToString)
                    End Try
                End With
            End Using
        End Using

    End Sub

    ' ΓενικάΣτοιχείαΤουΕίδους
    Private Sub ΓενικάΣτοιχείαΤουΕίδους()
        ' A line with no item does nothing, which also keeps the Guid conversion below from
        ' getting DBNull.
        If IsDBNull(GridView1.GetFocusedRowCellValue(colΕίδουςGUID)) Then Exit Sub

        Dim sConnectionString As String = My.Settings.evteno2ConnectionString.ToString

        ' The cell value is converted to Guid; the DBNull check above is what makes this
        ' conversion safe to run.
        Dim ΤρέχωνΕίδουςGUID As Guid = GridView1.GetFocusedRowCellValue(colΕίδουςGUID)
        ' The item form is opened modally, centred on this form, and disposed by the Using block
        ' when it closes.
        Dim f_Eidos As TortaVex.Eidos = New TortaVex.Eidos(sConnectionString, ΤρέχωνΕίδουςGUID, False)
        f_Eidos.StartPosition = FormStartPosition.CenterParent
        f_Eidos.Text = String.Format("{0} - {1}", GridView1.GetFocusedRowCellDisplayText(colΚωδικόςΕίδους), GridView1.GetFocusedRowCellDisplayText(colΠεριγραφήΕίδους))
        Using f As TortaVex.Eidos = f_Eidos
            f.ShowDialog()
        End Using

    End Sub

    ' ΓενικάΣτοιχείαΤουΕίδους_Click
    Private Sub ΓενικάΣτοιχείαToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΓενικάΣτοιχείαToolStripMenuItem.Click
        ΓενικάΣτοιχείαΤουΕίδους()
    End Sub


    ' BarcodesToolStripMenuItem_Click
    Private Sub BarcodesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodesToolStripMenuItem.Click
        ΦερεΕιδουςBarCode()
    End Sub


    ' ΦερεΕιδουςBarCode
    Private Sub ΦερεΕιδουςBarCode()
        ' Same guard as the other item entries: no item, no dialog.
        If IsDBNull(GridView1.GetFocusedRowCellValue(colΕίδουςGUID)) Then Exit Sub

        Dim sConnectionString As String = My.Settings.evteno2ConnectionString.ToString

        Dim ΤρέχωνΕίδουςGUID As Guid = GridView1.GetFocusedRowCellValue(colΕίδουςGUID)

        ' The barcode form gets the connection string and the item GUID, and is titled with code
        ' and description.
        Dim f_EidosBarCodes As TortaVex.EidosBarcodes = New TortaVex.EidosBarcodes(sConnectionString, ΤρέχωνΕίδουςGUID)

        f_EidosBarCodes.Text = String.Format("{0} - {1}", GridView1.GetFocusedRowCellDisplayText(colΚωδικόςΕίδους), _
                                                          GridView1.GetFocusedRowCellDisplayText(colΠεριγραφήΕίδους))

        ' Shown modally and disposed when the Using block ends.
        Using f As TortaVex.EidosBarcodes = f_EidosBarCodes
            f.ShowDialog()
        End Using

    End Sub

    ' ΦερεΚωδικοποιησηΠρομηθευτων
    Private Sub ΦερεΚωδικοποιησηΠρομηθευτων()
        ' Same guard as the other item entries.
        If IsDBNull(GridView1.GetFocusedRowCellValue(colΕίδουςGUID)) Then Exit Sub

        Dim sConnectionString As String = My.Settings.evteno2ConnectionString.ToString

        Dim ΤρέχωνΕίδουςGUID As Guid = GridView1.GetFocusedRowCellValue(colΕίδουςGUID)

        Dim f As TortaVex.EidKvdProm

        Dim f_EidKvdProm As TortaVex.EidKvdProm = New TortaVex.EidKvdProm(sConnectionString, ΤρέχωνΕίδουςGUID)
        ' Unlike the other item dialogs, this one also gets the document's party GUID in
        ' ΣυναλλΠρομGUID.
        f_EidKvdProm.ΣυναλλΠρομGUID = _ΣυναλλασσόμενοςGUID
        f_EidKvdProm.Text = String.Format("{0} - {1}", GridView1.GetFocusedRowCellDisplayText(colΚωδικόςΕίδους), GridView1.GetFocusedRowCellDisplayText(colΠεριγραφήΕίδους))
        f = f_EidKvdProm
        f.ShowDialog()
        ' The form is disposed after the modal dialog closes, since no Using block wraps it.
        f.Dispose()

    End Sub


    ' ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem_Click
    Private Sub ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem.Click
        ΦερεΚωδικοποιησηΠρομηθευτων()
    End Sub

    ' κινησηΕιδουςToolStripMenuItem_Click
    Private Sub κινησηΕιδουςToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles κινησηΕιδουςToolStripMenuItem.Click
        ' The wait indicator is shown only after the item check, and Finally closes it even if
        ' building the form throws.
        If IsDBNull(GridView1.GetFocusedRowCellValue(colΕίδουςGUID)) Then Exit Sub
        CL_wait.Εμφανισε()
        Try

        Dim sConnectionString As String = My.Settings.evteno2ConnectionString.ToString

        Dim ΤρέχωνΕίδουςGUID As Guid = GridView1.GetFocusedRowCellValue(colΕίδουςGUID)

        Dim f As TortaVex.EidosKinisi


        ' The movement form is opened as a non-modal MDI child of this form's MDI parent, so it is
        ' neither waited for nor disposed here.
        Dim f_EidKvdProm As TortaVex.EidosKinisi = New TortaVex.EidosKinisi(sConnectionString, ΤρέχωνΕίδουςGUID)

        f_EidKvdProm.Dock = DockStyle.Fill
        f_EidKvdProm.MdiParent = Me.MdiParent
        ' Its title is only the item code, not code plus description as in the modal dialogs.
        f_EidKvdProm.Text = GridView1.GetFocusedRowCellDisplayText(colΚωδικόςΕίδους)

        f = f_EidKvdProm
        f.Show()

        Finally
            CL_wait.Κλεισε()
        End Try

    End Sub

    ' ΚωδικόςΠαραστατικούGUIDLookUpEdit_EditValueChanged
    Public Sub ΚωδικόςΠαραστατικούGUIDLookUpEdit_EditValueChangedExtracted(ByVal KvdParGUID As System.Guid)

        Try
            ' Guid.Empty means no code is chosen, so nothing is changed.
            If KvdParGUID = Guid.Empty Then Exit Sub
        Catch ex As Exception

        End Try

        ' The flag stays raised while the code is applied, so EditValueChanged events this causes
        ' return at once; Finally always lowers it.
        Try

            ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
            ' σε αλλαγή κωδικού παραστατικού θα πρέπει να αλλάξω το Μόνο τον κωδικό.. και όχι τον αριθμό!!!
            ΑλλαξεΜόλιςΚωδικόΠαραστατικού(KvdParGUID)

            ' When CL_ParastParams.ΑυτόματηΑρίθμηση is set, focus skips ΠαραστατικόTextEdit and
            ' goes to ΕπωνυμιαButtonEdit.
            If CL_ParastParams.ΑυτόματηΑρίθμηση Then
                ΕπωνυμιαButtonEdit.Focus()
            Else
                ΠαραστατικόTextEdit.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
        End Try


    End Sub


    ' ΚωδικόςΠαραστατικού_EditValueChanged...
    Private Sub ΚωδικόςΠαραστατικούGUIDLookUpEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValueChanged
        ' Changes made while the flag is raised are ignored, so applying a code cannot start
        ' itself again.
        If ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών Then Exit Sub

        ' The EditValue is converted to Guid on the call; Nothing becomes Guid.Empty and exits
        ' early, while a value that cannot convert is swallowed by the empty catch.
        Try
            ' φερε κουργχιού για να καθορίσεις τα λοιπα..
            ΚωδικόςΠαραστατικούGUIDLookUpEdit_EditValueChangedExtracted(ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValue)

        Catch ex As Exception

        End Try
    End Sub

    ' ΦερεΤηνΣωστήΗμερομηνιαΑποστολήςΠαραλαβής
    Private Function ΦερεΤηνΣωστήΗμερομηνιαΑποστολήςΠαραλαβής() As Date

        ' A missing shipping start date falls back to today, and the field itself is overwritten.
        If IsDBNull(_ΗμερομηνίαΕναρξηςΑποστολής) Then _ΗμερομηνίαΕναρξηςΑποστολής = Date.Today

        ' Returns the later of the two dates: a document on day 10 and a start on day 12 gives day
        ' 12, and equal dates return the start date.
        If _ΗμερομηνίαΠαραστατικού > _ΗμερομηνίαΕναρξηςΑποστολής Then
            Return _ΗμερομηνίαΠαραστατικού
        Else
            Return _ΗμερομηνίαΕναρξηςΑποστολής
        End If

    End Function

End Class
