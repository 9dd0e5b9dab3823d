' Looks up data about one item-movement line and shows, in modal grid dialogs, the transformation
' links between lines. The constructor stores the connection string in application settings and
' builds the SQL helper and parameter objects from it. The line id it receives keys the Ποσοστό
' and unit-of-measure lookups, while the balance query and both dialogs take their keys as
' arguments. The "from" dialog writes each typed quantity straight back to the database and
' returns the sum of those quantities to the caller.
Imports FensaRo
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Public Class KinEidClassUtils
    Implements IDisposable

    Private cl_mdlExecuteSQL As MdlExecuteSQL
    Private cl_Vartypes As New MDL_vartypes
    Private cl_appParams As GaltaRix.appParamsClass
    ''' <summary>
    ''' Line key read by the id-based lookups; only the constructor sets it.
    ''' </summary>
    Private _id As Guid
    Private disposedValue As Boolean

    Public Sub New(ConnStr As String)

        ' Passes no real line id, so this form suits only the methods that take their keys as
        ' arguments.
        Me.New(ConnStr, Nothing)

    End Sub

    Public Sub New(ConnStr As String, idΓραμμης As Guid)

        ' Must run before the next two lines. Both helpers, the shared ΠοσοτηταStr and the grid's
        ' UPDATE all read the connection string back from this setting, so it is shared by the
        ' process and the last constructed instance decides it.
        My.Settings("evteno2ConnectionString") = ConnStr
        _id = idΓραμμης
        cl_mdlExecuteSQL = New MdlExecuteSQL(My.Settings.evteno2ConnectionString)
        cl_appParams = New GaltaRix.appParamsClass(My.Settings.evteno2ConnectionString)

    End Sub
    ''' <summary>
    ''' Returns the Ποσοστό of the ΕίδηΚατΦΠΑ row that matches both the line's category GUID and its
    ''' class; any exception yields 0.
    ''' </summary>
    Public Function ΦερεΠοσοστοΦΠΑ() As Decimal

        Dim επιστροφη As Decimal

        Try

            Dim sql As String = ""

            sql += "  SELECT  ΕίδηΚατΦΠΑ.Ποσοστό"
            sql += "  FROM ΚινήσειςΕιδών"
            sql += "  INNER JOIN ΕίδηΚατΦΠΑ ON ΚινήσειςΕιδών.ΚατηγορίαΦΠΑΕιδώνGUID = ΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑ "
            sql += "         AND ΚινήσειςΕιδών.ΕίδηΚλάσηΦΠΑ = ΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑ"
            sql += "  where  ΚινήσειςΕιδών.id = '{0}'"


            sql = String.Format(sql, _id.ToString)
            επιστροφη = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sql, False)

        Catch ex As Exception
            επιστροφη = 0
        End Try

        Return επιστροφη

    End Function
    ''' <summary>
    ''' Computes the item's quantity balance as of the given date. Each line's Ποσότητα is
    ''' multiplied by (debit factor − credit factor), with nulls counted as 0, and summed over
    ''' non-cancelled documents dated on or before Ημερομηνία. Example: a 5-unit line with debit
    ''' factor 1 and a 3-unit line with credit factor 1 give 5 − 3 = 2.
    ''' </summary>
    Public Function ΦερεΥπολοιποΕιδουςΤηνΗμερομηνια(ΕίδουςGUID As Object,
                                                    Ημερομηνία As Date) As Decimal

        Dim επιστροφη As Decimal

        Try
            Dim Υπολοιπο_στην_Ημερομηνια As Decimal
            Dim sql As String

            sql = ""

            sql += "  SELECT "
            sql += "  SUM(ΚινήσειςΕιδών_1.Ποσότητα * (isnull(ΚινήσειςΕιδών_1.ΣυντΧρεώσηςΠοσότητας,0) - isnull(ΚινήσειςΕιδών_1.ΣυντΠίστωσηςΠοσότητας,0))) AS Υπόλοιπο"
            sql += "  FROM ΚινήσειςΕιδών AS ΚινήσειςΕιδών_1 "
            sql += "  INNER JOIN Παραστατικά ON ΚινήσειςΕιδών_1.ΠαραστατικόGUID = Παραστατικά.id"
            sql += "  WHERE isnull(Παραστατικά.ΕίναιΑκυρωμένο, 0) = 0"
            sql += "  and ΚινήσειςΕιδών_1.ΕίδουςGUID = '{0}'"
            sql += "  and Παραστατικά.ΗμερομηνίαΠαραστατικού <= {1}"
            sql += "  GROUP BY ΚινήσειςΕιδών_1.ΕίδουςGUID"

            ' Single quotes in the key are doubled so it stays inside its SQL string literal; the
            ' date goes through SQL_Date and is inserted without quotes.
            sql = String.Format(sql _
                                , ΕίδουςGUID.ToString.Replace("'", "''") _
                                , cl_Vartypes.SQL_Date(Ημερομηνία).ToString)

            Υπολοιπο_στην_Ημερομηνια = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sql, False)
            επιστροφη = Υπολοιπο_στην_Ημερομηνια

        Catch ex As Exception
            επιστροφη = 0
        End Try

        Return επιστροφη

    End Function

    ''' <summary>
    ''' Follows the line's ΕίδουςGUID to its Είδη row, then to the unit of measure, and returns its
    ''' Περιγραφή; an exception returns an empty string.
    ''' </summary>
    Public Function ΦερεΒασικήΠεριγραφήΜονΜέτρησηςΑπό_idKinEid() As String

        Dim επιστροφή As String

        Try

            Dim sql As String = ""

            sql += "  SELECT        ΕίδηΜονΜέτρ.Περιγραφή"
            sql += "  FROM            ΚινήσειςΕιδών INNER JOIN"
            sql += "                           Είδη ON ΚινήσειςΕιδών.ΕίδουςGUID = Είδη.id INNER JOIN"
            sql += "                           ΕίδηΜονΜέτρ ON Είδη.ΜονάδαΜέτρησηςGUID = ΕίδηΜονΜέτρ.id"
            sql += "  WHERE        (ΚινήσειςΕιδών.id = '{0}')"

            sql = String.Format(sql, _id.ToString)

            επιστροφή = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sql, False, "")

        Catch ex As Exception
            επιστροφή = ""
        End Try

        Return επιστροφή

    End Function

    ''' <summary>
    ''' Runs the same lookup as the method above, keyed on the constructor's line id; on an
    ''' exception the integer 0 is converted, giving the string "0".
    ''' </summary>
    Public Function ΦερεΒασικήΠεριγραφήΜονΜέτρησηςΑπό_idEid() As String

        Dim επιστροφή As String

        Try

            Dim sql As String = ""

            sql += "  SELECT        ΕίδηΜονΜέτρ.Περιγραφή"
            sql += "  FROM            ΚινήσειςΕιδών INNER JOIN"
            sql += "                           Είδη ON ΚινήσειςΕιδών.ΕίδουςGUID = Είδη.id INNER JOIN"
            sql += "                           ΕίδηΜονΜέτρ ON Είδη.ΜονάδαΜέτρησηςGUID = ΕίδηΜονΜέτρ.id"
            sql += "  WHERE        (ΚινήσειςΕιδών.id = '{0}')"

            sql = String.Format(sql, _id.ToString)

            επιστροφή = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sql, False, "")

        Catch ex As Exception
            επιστροφή = 0
        End Try

        Return επιστροφή

    End Function

    ''' <summary>
    ''' Shows a read-only modal grid of the lines the given line was transformed into, with their
    ''' document, date, party and amounts; the hidden id column holds the source line key.
    ''' </summary>
    Public Sub ΦερεΔιαδρομηΜετασχηματισμουΣε(ΚινησηΕιδουςGUID As Guid)

        Dim sql As String = ""
        sql += " SELECT        ΚινήσειςΕιδώνΜετασχηματισμοί.ΑπόΚινήσειςΕιδώνGUID as id, Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Παραστατικό,Συναλλασσόμενοι.Επωνυμία, ΚινήσειςΕιδών.Ποσότητα, ΚινήσειςΕιδών.Τιμή, "
        sql += "         ΚινήσειςΕιδών.ΠοσοστόΕκπτωσης, ΚινήσειςΕιδών.ΑξίαΕκπτωσης, ΚινήσειςΕιδών.Αξία, ΚινήσειςΕιδών.ΑξίαΦΠΑ, ΚινήσειςΕιδών.ΤελικήΑξία, ΚινήσειςΕιδών.Σχόλιο"
        sql += " FROM            ΚινήσειςΕιδώνΜετασχηματισμοί INNER JOIN"
        sql += "                          ΚινήσειςΕιδών ON ΚινήσειςΕιδώνΜετασχηματισμοί.ΣεΚινήσειςΕιδώνGUID = ΚινήσειςΕιδών.id INNER JOIN"
        sql += "                          Παραστατικά ON ΚινήσειςΕιδών.ΠαραστατικόGUID = Παραστατικά.id"
        sql += "          inner join Συναλλασσόμενοι ON Συναλλασσόμενοι.id = Παραστατικά.ΣυναλλασσόμενοςGUID"
        sql += " WHERE        (ΚινήσειςΕιδώνΜετασχηματισμοί.ΑπόΚινήσειςΕιδώνGUID = '{0}')"

        sql = String.Format(sql, ΚινησηΕιδουςGUID)

        Dim frm As New f_GridView

        ' Fills the grid from the query; the RowCount check below then chooses between showing the
        ' dialog and an info message.
        frm.ΓέμισεGridView(sql, False, True, False, True, False, True)

        If frm.GridView1.RowCount > 0 Then
            With frm
                ' VisibleIndex -1 removes the column from display but keeps it in the view's data.
                .GridView1.Columns("id").VisibleIndex = -1

                .StartPosition = FormStartPosition.CenterParent

                .SimpleButton1.Text = "OK"
                .SimpleButton2.Visible = False


                ' Formats each numeric column with the decimal counts from the application
                ' parameters and gives it a sum summary.
                Using ClassGrid As New Grid

                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "Ποσότητα", cl_appParams.ΔεκαδικάΠοσοτήτων, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "Τιμή", cl_appParams.ΔεκαδικάΤιμών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΠοσοστόΕκπτωσης", cl_appParams.ΔεκαδικάΠοσοστών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΑξίαΕκπτωσης", cl_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "Αξία", cl_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΑξίαΦΠΑ", cl_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΤελικήΑξία", cl_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)

                End Using ' ClassGrid As New Grid

                .ShowDialog()

            End With 'frm

        Else
            MessageBox.Show("Δεν βρέθηκαν πληροφορίες",
                            "Πληροφορία",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End If 'frm.GridView1.RowCount > 0 Then

        ' Runs on both branches, because the form is created before the row check.
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Με βάση το παραστατικό το οποίο περιέχει την ΚινΕιδ,
    ''' εντοπίζει το αρχικό παραστατικό/ές στο/στα οποίο/α έχει
    ''' περαστεί και συμπληρώνει τις ποσότητες , εξαντλώντας τελικά αυτί
    ''' που μεταφέρθηκαν στο τωρινό παραστατικό.
    ''' </summary>
    ''' <param name="ΠοσοτηταΓραμμηςΠαραστατικου">
    ''' Η ποσότητα της γραμμής του παραστατικού, έτσι όπως εμφανίζεται στο
    ''' Γρήγορο Παραστατικό. Εάν η απάντηση είναι Όχι ή Ακύρου αυτή θα
    ''' επιστραφεί. </param>
    Public Function ΦερεΔιαδρομηΜετασχηματισμουΑπό(ΚινησηΕιδουςGUID As Object,
                                                    ΠοσοτηταΓραμμηςΠαραστατικου As Decimal
                                                    ) As Decimal

        ' Returns the sum the user types per source line when the dialog closes with OK, and
        ' otherwise returns the passed line quantity. Each typed value is saved to
        ' ΚινήσειςΕιδώνΜετασχηματισμοί as soon as it is entered, so those database edits remain
        ' even on Cancel.
        Dim sql As String = ""
        ' The resource query takes the line key as {0}. It must return every column named below,
        ' because the lookups below use those fixed column names.
        sql = My.Resources.ΜετασχηματισμοίΑπό
        sql = String.Format(sql, ΚινησηΕιδουςGUID.ToString)


        Dim frm As New f_GridView

        frm.ΓέμισεGridView(sql,
                           False, True,
                           False, True,
                           False, True,
                           True)

        If frm.GridView1.RowCount > 0 Then

            With frm

                ' The key and total columns stay in the data for the edit handler but are hidden
                ' from the user.
                .GridView1.Columns("id").VisibleIndex = -1
                .GridView1.Columns("ΣεΚινήσειςΕιδώνGUID").VisibleIndex = -1
                .GridView1.Columns("ΑπόΚινήσειςΕιδώνGUID").VisibleIndex = -1
                .GridView1.Columns("ΑρχικήΠοσότηταΓραμμής").VisibleIndex = -1
                .GridView1.Columns("ΣύνολοΜετασχηματισμένηςΠοσότητας").VisibleIndex = -1

                .GridView1.Columns("ΠοσότηταΠροσωρινή").Caption = "Πληκτρολογήστε ποσότητα"
                .GridView1.Columns("ΠοσότηταΠροσωρινή").Width = 100


                .GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
                .GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

                .StartPosition = FormStartPosition.CenterParent

                .SimpleButton1.Text = "OK"
                .SimpleButton2.Visible = False

                ' Only ΠοσότηταΠροσωρινή can take focus, which makes it the one column the user
                ' edits.
                For Each col As DevExpress.XtraGrid.Columns.GridColumn In .GridView1.Columns

                    If col.FieldName <> "ΠοσότηταΠροσωρινή" Then
                        col.OptionsColumn.AllowFocus = False
                    End If

                Next

                .GridView1.ColumnPanelRowHeight = 60

                Using ClassGrid As New Grid

                    ' The sum summary on ΠοσότηταΠροσωρινή is the value the OK branch returns.
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΠοσότηταΠροσωρινή", cl_appParams.ΔεκαδικάΠοσοτήτων, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΕκκρεμήςΠοσότητα", cl_appParams.ΔεκαδικάΠοσοτήτων, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "Τιμή", cl_appParams.ΔεκαδικάΤιμών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΠοσοστόΕκπτωσης", cl_appParams.ΔεκαδικάΠοσοστών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΑξίαΕκπτωσης", cl_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "Αξία", cl_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΑξίαΦΠΑ", cl_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                    ClassGrid.ΡυθμίσειςΣτήληςΑριθμού(.GridView1, "ΤελικήΑξία", cl_appParams.ΔεκαδικάΑξιών, False, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)

                End Using ' ClassGrid As New Grid

                ' Guards against re-entry. The handler's own SetRowCellValue at its end raises
                ' CellValueChanged again; that second call sees 2, resets the counter to 0 and
                ' exits, so each user edit is processed once.
                Dim InCellValueChanged As Integer = 0
                AddHandler .GridView1.CellValueChanged,
                    Sub(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)

                        Dim id As Object = .GridView1.GetFocusedRowCellValue("id")

                        InCellValueChanged += 1

                        If InCellValueChanged > 1 Then
                            InCellValueChanged = 0
                            Exit Sub
                        End If

                        ' Every value here is read from the focused row.
                        Dim NeaPosotita As Decimal = .GridView1.GetFocusedRowCellValue("ΠοσότηταΠροσωρινή")
                        Dim Topothetithike As Decimal

                        'Έλεγχος Εάν Ποσότητα που πληκτρολογήθηκε 
                        'είναι Μεγαλύτερη από υπόλοιπο
                        Topothetithike = .GridView1.GetFocusedRowCellValue("Επιτρέπεται")

                        ' Caps the entry at the row's Επιτρέπεται value. Example: with Επιτρέπεται
                        ' 4 and 6 typed, the message is shown and then 4 is stored.
                        If NeaPosotita > Topothetithike Then

                            Dim msg As String
                            Dim ΑρΠαραστατικού As String = .GridView1.GetFocusedRowCellValue("Παραστατικό")
                            Dim ΗμΠαραστατικού As String = .GridView1.GetFocusedRowCellValue("ΗμερομηνίαΠαραστατικού")

                            Dim ΑρχικήΠοσότηταΓραμμής As Decimal = cl_Vartypes.SQL_ToNum(.GridView1.GetFocusedRowCellValue("ΑρχικήΠοσότηταΓραμμής"),
                                                                                          cl_appParams.ΔεκαδικάΠοσοτήτων, 10, ",")

                            Dim ΕπιτρέπεταιNum As Decimal = cl_Vartypes.SQL_ToNum(Topothetithike,
                                                                                   cl_appParams.ΔεκαδικάΠοσοτήτων, 10, ",")

                            ' Example: a ΣύνολοΜετασχηματισμένηςΠοσότητας of 10 and an Επιτρέπεται
                            ' of 4 give 6.
                            Dim ΔΥΝΑΜΗΣΥΝΟΛΟΣ As Decimal = .GridView1.GetFocusedRowCellValue("ΣύνολοΜετασχηματισμένηςΠοσότητας") _
                                                              - Topothetithike

                            msg = ""
                            msg += String.Format("Η μέγιστη ποσότητα: {0}{1}{1}",
                                                  ΕπιτρέπεταιNum,
                                                  vbNewLine)

                            msg += String.Format("Η ποσότητα αρχικού {0} στις {1} είναι : {2}{3}",
                                                 ΑρΠαραστατικού,
                                                 ΗμΠαραστατικού,
                                                 ΑρχικήΠοσότηταΓραμμής,
                                                 vbNewLine)

                            msg += String.Format("Το σύνολο μετασχηματισμένης ποσότητας είναι: {0}{1}",
                                                  cl_Vartypes.SQL_ToNum(ΔΥΝΑΜΗΣΥΝΟΛΟΣ,
                                                                       cl_appParams.ΔεκαδικάΠοσοτήτων, 10, ","),
                                                  vbNewLine)

                            MessageBox.Show(msg,
                                            "Υπόδειξη - διόρθωση",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Error)

                            NeaPosotita = Topothetithike

                        End If 'NeaPosotita > Topothetithike Then

                        ' Runs on each accepted edit, before the dialog closes, keyed by the row's
                        ' id; ΠοσοτηταStr supplies the number literal.
                        sql = String.Format("update ΚινήσειςΕιδώνΜετασχηματισμοί" _
                                              & " SET ΠοσότηταΠροσωρινή = {0}" _
                                              & " WHERE id = '{1}'",
                                               ΠοσοτηταStr(NeaPosotita),
                                               id.ToString)

                        cl_mdlExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sql, False)

                        ' Writes back the possibly capped value so the grid and its summary match
                        ' what was stored.
                        .GridView1.SetRowCellValue(e.RowHandle, "ΠοσότηταΠροσωρινή", NeaPosotita)

                    End Sub

                .ShowDialog()

                If .DialogResult = DialogResult.OK Then
                    Dim ΠοσότηταΠροσωρινή As Decimal

                    ' Recomputes the summaries after the edits so SummaryValue is current; for
                    ' example, rows holding 2 and 3 return 5.
                    .GridView1.UpdateSummary()
                    ΠοσότηταΠροσωρινή = .GridView1.Columns("ΠοσότηταΠροσωρινή").SummaryItem.SummaryValue
                    ' The form is disposed before each Return here because those Returns skip the
                    ' Dispose after the If.
                    frm.Dispose()
                    Return ΠοσότηταΠροσωρινή

                Else
                    frm.Dispose()
                    Return ΠοσοτηταΓραμμηςΠαραστατικου
                End If 'If .DialogResult = DialogResult.OK Then

            End With 'frm

        Else

            MessageBox.Show("Δεν βρέθηκαν πληροφορίες",
                            "Πληροφορία",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

        End If 'If frm.GridView1.RowCount > 0 Then

        frm.Dispose()

        ' Reached only when the query returned no rows, in which case the caller gets its own
        ' quantity back.
        Return ΠοσοτηταΓραμμηςΠαραστατικου

    End Function

    ''' <summary>
    ''' Formats a quantity for the UPDATE with the application's quantity decimals, passing "."
    ''' where the message text passes ",". Because it is Shared, it builds its own parameter object
    ''' from the setting instead of using the instance fields.
    ''' </summary>
    Private Shared Function ΠοσοτηταStr(Ποσοτητα As Decimal) As String

        Using cl_Vartypes As New MDL_vartypes

            Using Par_appClass As New GaltaRix.appParamsClass(My.Settings.evteno2ConnectionString)

                Return cl_Vartypes.SQL_ToNum(Ποσοτητα, Par_appClass.ΔεκαδικάΠοσοτήτων, 10, ".")

            End Using

        End Using

    End Function

    ''' <summary>
    ''' Holds no resources of its own; it only records that disposal happened.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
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
End Class
