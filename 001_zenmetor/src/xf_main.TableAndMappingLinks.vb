' Keeps the submission log consistent, clears job rows and updates the status area, and opens
' lookup-table grids from the navigation bar. Most lookup links go through
' NavBarItem_LinkClickedExtracted. It either reuses the MDI child whose Text equals the link
' caption or builds an xf_8 grid over a query. The other links hand a dedicated form to a shared
' helper. Child window titles also act as keys: the tab events bold the nav item whose caption
' equals the selected tab's text, so a child's Text must match its link caption. Controls are
' updated through Control.Invoke with the Ενημερωση delegate, and closing the form runs Απόκρυψη
' and cancels the close.
Partial Public Class xf_main
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Removes orphan log rows, then signals one of two UI states. It invokes ΕχουνΥποβληθει when
    ''' any log row has a status other than 'Success'. Only when that count is zero does it check
    ''' for repeated InvoiceMark values, and then it invokes ΕχουνΥποβληθειΔιαφορετικο. If neither
    ''' holds, nothing is invoked.
    ''' </summary>
    Private Sub ανΕχειΔιαφορετικοΤουSuccess()

        'Αν εχει διαφορετικο του success

        Dim statusDiff As Integer = 0

        ' One connection serves both the cleanup and the status count, so the count sees the log
        ' after orphans have been removed.
        Using cl_sql As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

            Dim sq As String

            ' The XElement only carries the multi-line SQL text. Converting it to String returns
            ' the element's text content, so the tag name "a" never reaches the query.
            Dim xl As New Xml.Linq.XElement("a")

            ' The left join yields a NULL Παραστατικά.id exactly for log rows whose
            ' ΠαραστατικόGUID matches no document, so only those rows are deleted and logs of
            ' removed documents cannot affect the counts below.
            xl.Add("DELETE FROM ΑΑΔΕ_SendInvoicesLogs 
                    FROM
	                    ΑΑΔΕ_SendInvoicesLogs 
                    LEFT OUTER JOIN
	                    Παραστατικά ON ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID = Παραστατικά.id
                    WHERE
	                    Παραστατικά.id IS NULL
                ")

            sq = xl

            cl_sql.ExecuteNonQuery(sq, False)


            ' Rows with a NULL StatusCode are not counted, because NULL <> 'Success' is not true
            ' in SQL.
            sq = "SELECT count(*) FROM ΑΑΔΕ_SendInvoicesLogs where StatusCode <> 'Success'"

            statusDiff = Convert.ToInt32(cl_sql.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sq, False))

        End Using

        If statusDiff > 0 Then

            ' Control.Invoke runs the delegate on the thread that owns the button's handle and
            ' waits for it to finish, so the UI is touched only from its own thread.
            Me.ενδεικτηςΠροοδουSimpleButton.Invoke(New Ενημερωση(AddressOf ΕχουνΥποβληθει))

        Else

            '------------------------------------------------
            'Αν εχει παραστατικα με διαφορετικο invoicemark
            Dim sq3 As String = "select count(*) from (SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs GROUP BY InvoiceMark HAVING COUNT(InvoiceMark) > 1) as t0"
            Dim invoiceMarkDifferents As Integer = 0

            Using cl_sql As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                ' Counts the distinct InvoiceMark values that appear in more than one log row. For
                ' example, marks A, A, B, C, C, C give groups A and C, so the result is 2.
                ' COUNT(InvoiceMark) skips NULLs, so rows without a mark never form a duplicate
                ' group.
                sq3 = "select count(*) from (SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs GROUP BY InvoiceMark HAVING COUNT(InvoiceMark) > 1) as t0"
                invoiceMarkDifferents = Convert.ToInt32(cl_sql.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sq3, False))

            End Using

            If invoiceMarkDifferents > 0 Then

                Me.ενδεικτηςΠροοδουSimpleButton.Invoke(New Ενημερωση(AddressOf ΕχουνΥποβληθειΔιαφορετικο))

            End If

        End If

    End Sub 'ανΕχειΔιαφορετικοΤουSuccess

    ''' <summary>
    ''' Deletes the AppDataJobs rows for one document and one job kind, using the caller's SQL
    ''' helper. It returns True only when ExecuteNonQuery reports True; any exception yields False
    ''' instead of propagating.
    ''' </summary>
    Private Function διαγραφηΑποΤοAppDataJobs(cl_sql As FensaRo.MdlExecuteSQL, _KindOfJob As String, parastatikoGUID_STRING As String) As Boolean

        'διαγραφη απο το AppDataJobs
        Dim επέστρεψε As Boolean = False

        'Αν διαγραφηκε επιτυχώς επέστρεψε        επέστρεψε = True
        'Αν δεν διαγραφηκε επιτυχώς επέστρεψε    επέστρεψε = False

        Try

            Dim sq As String
            Dim xl As New Xml.Linq.XElement("a")

            xl.Add("delete from AppDataJobs
                    where
                        IDΠαραστατικό = '{0}' and
                        KindOfJob = '{1}'
                    ")

            sq = CStr(xl)

            ' Nothing arguments become empty strings, and each single quote is doubled so the
            ' value stays inside its SQL literal (ab'c becomes ab''c). Note that {0} takes the
            ' document id and {1} the job kind, the reverse of the parameter order.
            sq = String.Format(sq, If(parastatikoGUID_STRING, "").Replace("'", "''"), If(_KindOfJob, "").Replace("'", "''"))

            If cl_sql.ExecuteNonQuery(sq, False) Then
                επέστρεψε = True
            Else
                επέστρεψε = False
            End If

        Catch ex As Exception
            επέστρεψε = False
        End Try

        Return επέστρεψε

    End Function 'διαγραφηΑποΤοAppDataJobs

    ''' <summary>
    ''' Builds a label query but does not run it. It passes the query, the kind, ακόμα and the
    ''' document id to _enimerosi on the thread of καταγραφηSimpleButton. Errors are shown in a
    ''' message box, not rethrown.
    ''' </summary>
    Private Sub ενημερωσηΤουΚατωΜερουςΟθονης(cl_sql As FensaRo.MdlExecuteSQL, _
                                             parastatikoGUID_STRING As String, _
                                             _KindOfJob As String, _
                                             Optional μεΜπαλώνι As Boolean = True, Optional ακόμα As Integer = 0)

        Try

            Dim sq As String

            Dim xl As New Xml.Linq.XElement("a")
            ' Because {1} sits inside the SQL literal, kind X yields 'X: ' + document + ' / ' +
            ' name. The inner join returns no row when the document is missing or has no matching
            ' counterparty. Under SQL Server's default concatenation, a NULL Παραστατικό or
            ' Επωνυμία makes the whole label NULL.
            xl.Add("Select '{1}: ' + Παραστατικό + ' / ' + Συναλλασσόμενοι.Επωνυμία 
                                    from
                                        Παραστατικά
                                    inner join
                                        Συναλλασσόμενοι on Συναλλασσόμενοι.id = Παραστατικά.ΣυναλλασσόμενοςGUID
                                    where
                                        Παραστατικά.id = '{0}'
                            ")

            sq = CStr(xl)

            ' Quoting follows the same rules as in διαγραφηΑποΤοAppDataJobs: Nothing becomes empty
            ' and single quotes are doubled.
            sq = String.Format(sq, If(parastatikoGUID_STRING, "").Replace("'", "''"), If(_KindOfJob, "").Replace("'", "''"))

            'Edw o Kodikas pou ginetai Invoke

            Me.καταγραφηSimpleButton.Invoke(New Ενημερωση(Sub() _enimerosi(sq, _KindOfJob, ακόμα, parastatikoGUID_STRING)))

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub 'ενημερωσηΤουΚατωΜερουςΟθονης

    ''' <summary>
    ''' Every close request is turned into a call to Απόκρυψη, so the form instance and its MDI
    ''' children stay alive.
    ''' </summary>
    Private Sub xf_main_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Απόκρυψη()

        ' Setting Cancel is what keeps the form open; Απόκρυψη has already run by this point.
        e.Cancel = True

    End Sub 'xf_main_FormClosing


    ''' <summary>
    ''' Each of these handlers passes its link caption as the window title, a fixed query, the
    ''' activate mode and the table name given to xf_8. The caption is also how an already open
    ''' window is found later. Codes here are ordered as text, so "10" sorts before "2".
    ''' </summary>
    Private Sub _8_01_ειδηΠαραστατικωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_01_ειδηΠαραστατικωνNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM ΑΑΔΕΕίδηΠαραστατικών ORDER BY ΟμάδαΠαραστατικών, Κωδικός", Activate_or_CloseOpen.activate, "ΑΑΔΕΕίδηΠαραστατικών")
    End Sub '_8_01_ειδηΠαραστατικωνNavBarItem_LinkClicked


    Private Sub _8_02_κατηγοριεςΦΠΑNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_02_κατηγοριεςΦΠΑNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        ' cast(Κωδικός as int) gives numeric order, with 2 before 10. Every code in the table must
        ' convert to int; otherwise the query fails and the error reaches the message box in
        ' NavBarItem_LinkClickedExtracted.
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM ΑΑΔΕΚατηγορίαΦΠΑ ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΚατηγορίαΦΠΑ")
    End Sub '_8_02_κατηγοριεςΦΠΑNavBarItem_LinkClicked


    Private Sub _8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ")
    End Sub '_8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem_LinkClicked


    Private Sub _8_04_παρακρΦοροιNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_04_παρακρΦοροιNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων")
    End Sub '_8_04_παρακρΦοροιNavBarItem_LinkClicked


    Private Sub _8_05_λοιποιΦοροιNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_05_λοιποιΦοροιNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚατηγορίαΛοιπώνΦόρων] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΚατηγορίαΛοιπώνΦόρων")
    End Sub '_8_05_λοιποιΦοροιNavBarItem_LinkClicked


    Private Sub _8_06_συντελΧαρτοσημουNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_06_συντελΧαρτοσημουNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου")
    End Sub '_8_06_συντελΧαρτοσημουNavBarItem_LinkClicked


    Private Sub _8_07_κατηγοριεςΤελωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_07_κατηγοριεςΤελωνNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚατηγορίαΤελών] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΚατηγορίαΤελών")
    End Sub '_8_07_κατηγοριεςΤελωνNavBarItem_LinkClicked


    Private Sub _8_08_κατηγΧαρακτΕσοδωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_08_κατηγΧαρακτΕσοδωνNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        ' Plain text ordering here, unlike the int cast used for the tax and payment tables.
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων] ORDER BY Κωδικός", Activate_or_CloseOpen.activate, "ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων")
    End Sub '_8_08_κατηγΧαρακτΕσοδωνNavBarItem_LinkClicked


    Private Sub _8_09_τυπουΧαρακΕσοδωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_09_τυπουΧαρακΕσοδωνNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων] ORDER BY Κωδικός", Activate_or_CloseOpen.activate, "ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων")
    End Sub '_8_09_τυπουΧαρακΕσοδωνNavBarItem_LinkClicked


    Private Sub _8_10_κατηγΧαρακτΕξοδωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_10_κατηγΧαρακτΕξοδωνNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων] ORDER BY Κωδικός", Activate_or_CloseOpen.activate, "ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων")
    End Sub '_8_10_κατηγΧαρακτΕξοδωνNavBarItem_LinkClicked


    Private Sub _8_11_τυπουΧαρακΕξοδωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_11_τυπουΧαρακΕξοδωνNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων] ORDER BY Κωδικός", Activate_or_CloseOpen.activate, "ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων")
    End Sub '_8_11_τυπουΧαρακΕξοδωνNavBarItem_LinkClicked

    Private Sub _8_12_τροποιΠληρωμηςNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_12_τροποιΠληρωμηςNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΤρόποιΠληρωμής] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΤρόποιΠληρωμής")
    End Sub '_8_12_τροποιΠληρωμηςNavBarItem_LinkClicked


    Private Sub _8_13_ειδηΠοσοτητωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_13_ειδηΠοσοτητωνNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΕίδοςΠοσότητας] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΕίδοςΠοσότητας")
    End Sub '_8_13_ειδηΠοσοτητωνNavBarItem_LinkClicked


    Private Sub _8_14_σκοποιΔιακίνησηςNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_14_σκοποιΔιακίνησηςNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΣκοπόςΔιακίνησης] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΣκοπόςΔιακίνησης")
    End Sub '_8_14_σκοποιΔιακίνησηςNavBarItem_LinkClicked


    Private Sub _8_15_επισημανσειςNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_15_επισημανσειςNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΕπισήμανση] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΕπισήμανση")
    End Sub '_8_15_επισημανσειςNavBarItem_LinkClicked


    Private Sub _8_16_ειδηΓραμμώνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles _8_16_ειδηΓραμμώνNavBarItem.LinkClicked
        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        NavBarItem_LinkClickedExtracted(Κεφαλαίο, "SELECT * FROM [ΑΑΔΕΕίδοςΓραμμής] ORDER BY cast(Κωδικός as int)", Activate_or_CloseOpen.activate, "ΑΑΔΕΕίδοςΓραμμής")
    End Sub '_8_16_ειδηΓραμμώνNavBarItem_LinkClicked


    ''' <summary>
    ''' Opens a grid over the characterization checks, with every code resolved to its description.
    ''' An empty table name is passed, so xf_8 receives "" and the special case for exemption
    ''' reasons does not apply.
    ''' </summary>
    Private Sub συνδυασμοιΧαρακτηρισμωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles συνδυασμοιΧαρακτηρισμωνNavBarItem.LinkClicked

        Dim Κεφαλαίο As String = e.Link.Caption.ToString
        Dim sq As String
        Dim xl As New Xml.Linq.XElement("a")
        ' The inner join drops check rows whose document kind is missing from
        ' ΑΑΔΕΕίδηΠαραστατικών. The left joins keep rows with unknown category or type codes and
        ' show NULL descriptions for them. UNION merges the expense and income lists and removes
        ' exact duplicates, but a code present in both with different descriptions matches twice
        ' and duplicates the row. id and LastUpdate are selected because the grid setup addresses
        ' these columns by name.
        xl.Add("SELECT        ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.id, ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.LastUpdate, 
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού as ΚωδικόςΠαραστατικού,
	                                ΑΑΔΕΕίδηΠαραστατικών.Περιγραφή as ΕίδοςΠαραστατικού,
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων as ΚωδικόςΚατηγορίαςΧαρακτηρισμού,
	                                ΚατηγορίαςΧαρακτηρισμούΕσόδωνξόδων.Περιγραφή as ΚατηγορίαΧαρακτηρισμού, 
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων as ΚωδικόςΤύπουΧαρακτηρισμού,
	                                ΤύποιΧαρακτηρισμούΕσόδωνΕξόδων.Περιγραφή as ΤύποςΧαρακτηρισμού
                                FROM
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 
                                INNER JOIN
	                                ΑΑΔΕΕίδηΠαραστατικών ON ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού = ΑΑΔΕΕίδηΠαραστατικών.Κωδικός
                                left outer join 
	                                (SELECT Κωδικός,Περιγραφή FROM dbo.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων union
	                                 SELECT Κωδικός,Περιγραφή FROM dbo.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων 
	                                 ) as ΚατηγορίαςΧαρακτηρισμούΕσόδωνξόδων on ΚατηγορίαςΧαρακτηρισμούΕσόδωνξόδων.Κωδικός = ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων
                                left outer join
	                                (SELECT Κωδικός,Περιγραφή FROM dbo.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων union
	                                 SELECT Κωδικός,Περιγραφή FROM dbo.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων
	                                ) as ΤύποιΧαρακτηρισμούΕσόδωνΕξόδων on ΤύποιΧαρακτηρισμούΕσόδωνΕξόδων.Κωδικός = ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων
                                ORDER BY 
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, 
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων,
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων

")
        sq = CStr(xl)

        NavBarItem_LinkClickedExtracted(Κεφαλαίο, sq, Activate_or_CloseOpen.activate, "")

    End Sub 'συνδυασμοιΧαρακτηρισμωνNavBarItem_LinkClicked


    Private Sub τεχνικεςΠροδιαγραφεςNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles τεχνικεςΠροδιαγραφεςNavBarItem.LinkClicked

        ' Opens an external web page; this adds no MDI window and does not change the nav
        ' highlighting.
        System.Diagnostics.Process.Start("https://www.aade.gr/myData/prodiagrafes")

    End Sub 'τεχνικεςΠροδιαγραφεςNavBarItem_LinkClicked


    Private Sub ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem.LinkClicked

        System.Diagnostics.Process.Start("https://www.aade.gr/epiheiriseis/mydata-ilektronika-biblia-aade/emporika-logistika-programmata-diaheirisis-erp")

    End Sub 'ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem_LinkClicked

    ''' <summary>
    ''' Opens, reuses or replaces a grid window for a query. It first scans MDI children for one
    ''' whose Text equals the title. Otherwise it builds an xf_8 and binds the first table of the
    ''' result. It then hides id and LastUpdate, allows editing, fits the columns, and finally sets
    ''' the title and MDI parent and shows the window.
    ''' </summary>
    Private Sub NavBarItem_LinkClickedExtracted(τιτλοςΠινακα As String, sq As String, activateClose As Activate_or_CloseOpen, Πινακας As String)

        For Each cf As Form In Me.MdiChildren
            If cf.Text.ToString = τιτλοςΠινακα Then
                Select Case activateClose
                    Case Activate_or_CloseOpen.activate
                        cf.Activate()
                        ' Returning here means the query does not run again and no second window
                        ' with the same title is created.
                        Exit Sub
                    Case Activate_or_CloseOpen.close
                        ' There is no exit here, so every child with this title is closed, and the
                        ' code then goes on to build a fresh window.
                        cf.Close()
                End Select
            End If
        Next

        Dim cf0001 As xf_8

        ' In VB, Nothing compares equal to "", so a Nothing table name also takes the Else branch
        ' and xf_8 always receives a non-Nothing string.
        If Πινακας <> "" Then
            cf0001 = New xf_8(Πινακας)
        Else
            cf0001 = New xf_8("")
        End If

        Using ds As New DataSet

            Using cl_sql As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                Try

                    ' Only Tables(0) is bound; if a query returns several result sets, only the
                    ' first is shown.
                    cf0001.GridControl1.DataSource = cl_sql.SelectRows_ToDataset_ΜεΕνανΠίνακα(sq).Tables(0)
                    ' A VisibleIndex of -1 hides the column while keeping it in the data. This
                    ' requires every query routed here to return both id and LastUpdate.
                    cf0001.GridView1.Columns("id").VisibleIndex = -1
                    cf0001.GridView1.Columns("LastUpdate").VisibleIndex = -1
                    cf0001.GridView1.OptionsBehavior.Editable = True

                    ' Widths are fitted to the loaded rows, so this must come after the DataSource
                    ' assignment.
                    cf0001.GridView1.BestFitColumns()

                    ' For the VAT exemption reasons table, Αναλυτικά is removed from the columns
                    ' and shown instead as preview text under each row, with its line count sized
                    ' to the text. Editing is switched off, overriding the Editable setting above.
                    If Πινακας = "ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ" Then
                        cf0001.GridView1.Columns("Αναλυτικά").Visible = False
                        cf0001.GridView1.OptionsView.ShowPreview = True
                        cf0001.GridView1.OptionsView.AutoCalcPreviewLineCount = True
                        cf0001.GridView1.PreviewFieldName = "Αναλυτικά"
                        cf0001.GridView1.OptionsBehavior.Editable = False
                    End If

                    ' The title set here is what the scan above and τονισμενηΕπιλογη match on, so
                    ' it must equal the link caption.
                    cf0001.Text = τιτλοςΠινακα

                    cf0001.MdiParent = Me
                    cf0001.Show()
                Catch ex As Exception
                    ' A failure at any earlier step leaves the new window unshown.
                    MsgBox(ex.ToString)
                End Try

            End Using

        End Using

    End Sub 'NavBarItem_LinkClickedExtracted

    ''' <summary>
    ''' These handlers bypass the generic grid path. Each passes a dedicated form, its link caption
    ''' and this form to ανοιξεΗφερεΜπροσταΤηνΦορμα.
    ''' </summary>
    Private Sub συνδεσηΣειρωνΠαραστNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles συνδεσηΣειρωνΠαραστNavBarItem.LinkClicked

        ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(xf_ΣυνδεσηΠαραστατικων, e.Link.Caption, Me)

    End Sub '  συνδεσηΣειρωνΠαραστNavBarItem_LinkClicked

    Private Sub συνδεσηΤροπωνΠληρωμηςNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles συνδεσηΤροπωνΠληρωμηςNavBarItem.LinkClicked

        ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(xf_συνδεσηΤροπωνΠληρωμης, e.Link.Caption, Me)

    End Sub 'συνδεσηΤροπωνΠληρωμηςNavBarItem_LinkClicked

    Private Sub συνδεσηΚατηγοριωνΦΠΑNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles συνδεσηΚατηγοριωνΦΠΑNavBarItem.LinkClicked

        ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(xf_συνδεσηΦΠΑ, e.Link.Caption, Me)

    End Sub 'συνδεσηΚατηγοριωνΦΠΑNavBarItem_LinkClicked

    Private Sub αιτιολογησηΦΠΑΕιδωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles αιτιολογησηΦΠΑΕιδωνNavBarItem.LinkClicked

        ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(xf_σύνδεσηΚλάσηςΦΠΑΕιδών, e.Link.Caption, Me)

    End Sub 'αιτιολογησηΦΠΑΕιδωνNavBarItem_LinkClicked

    Private Sub συνδεσηΕιδωνΠοσοτηταςNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles συνδεσηΕιδωνΠοσοτηταςNavBarItem.LinkClicked

        ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(xf_ΣυνδεσηΕιδωνΠοσοτητας, e.Link.Caption, Me)

    End Sub 'συνδεσηΕιδωνΠοσοτηταςNavBarItem_LinkClicked

    Private Sub συνδεσηΠαρακρατουμενωνΦορωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles συνδεσηΠαρακρατουμενωνΦορωνNavBarItem.LinkClicked

        ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(xf_συνδεσηΚρατησεων, e.Link.Caption, Me)

    End Sub 'συνδεσηΠαρακρατουμενωνΦορωνNavBarItem_LinkClicked


    ''' <summary>
    ''' Runs the database check between two UI signals: ΞεκινησεΕλεγχος before and ΤελειωσεΕλεγχος
    ''' after, both invoked on the button's thread. Exceptions from the steps are caught and shown
    ''' inside, so the end signal runs even after a failure.
    ''' </summary>
    Public Sub ελεγχοςΒασης(Optional ΕλεγχοςΛογιστικηςΟμαδας As Boolean = True, Optional ΕλεγχοςΟλωνΤωνΠινακων As Boolean = True)
        ελεγχοςΔιαβιασμενωνSimpleButton.Invoke(New Ενημερωση(AddressOf ΞεκινησεΕλεγχος))

        Using cls_ΑΑΔΕΑναβαθμισηΟλων As New ΑΑΔΕ.ΕλεγχοςΒασης.ΑΑΔΕΑναβαθμισηΟλων

            Try

                If ΕλεγχοςΛογιστικηςΟμαδας = True Then
                    ' When both flags are set, this step runs first. Both steps share one Try, so
                    ' if it throws, the table checks and the index step are skipped as well.
                    cls_ΑΑΔΕΑναβαθμισηΟλων.ενημερωσηΛογιστικηςΟμαδας()
                End If

                If ΕλεγχοςΟλωνΤωνΠινακων = True Then
                    cls_ΑΑΔΕΑναβαθμισηΟλων.ΕλεγχοςΟλωνΤωνΠινακωνΤηςΑΑΔΕ()
                    ' Runs only together with the table check and only after it.
                    cls_ΑΑΔΕΑναβαθμισηΟλων.ΚανεIndex()
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        End Using

        ελεγχοςΔιαβιασμενωνSimpleButton.Invoke(New Ενημερωση(AddressOf ΤελειωσεΕλεγχος))

    End Sub 'ελεγχοςΒασης

    ''' <summary>
    ''' Sets myFontStyle on every nav item whose caption equals τιτλος and Regular on all the
    ''' others. Each font is rebuilt from the item's current font, keeping its family and size. For
    ''' example, a bold item returns to Regular when another tab is selected.
    ''' </summary>
    Private Sub τονισμενηΕπιλογη(τιτλος As String, myFontStyle As FontStyle)

        For i = 0 To NavBarControl1.Items.Count - 1
            If NavBarControl1.Items(i).Caption = τιτλος Then
                NavBarControl1.Items(i).Appearance.Font = New Drawing.Font(NavBarControl1.Items(i).Appearance.Font, myFontStyle)
            Else
                NavBarControl1.Items(i).Appearance.Font = New Drawing.Font(NavBarControl1.Items(i).Appearance.Font, FontStyle.Regular)
            End If
        Next

    End Sub 'τονισμενηΕπιλογη

    Private Sub XtraTabbedMdiManager1_SelectedPageChanged(sender As Object, e As EventArgs) Handles XtraTabbedMdiManager1.SelectedPageChanged
        ' If SelectedPage is Nothing, reading Text throws; the empty Catch ignores it and leaves
        ' the current highlighting.
        Try
            τονισμενηΕπιλογη(XtraTabbedMdiManager1.SelectedPage.Text, FontStyle.Bold)
        Catch ex As Exception
        End Try
    End Sub 'XtraTabbedMdiManager1_SelectedPageChanged

    ''' <summary>
    ''' A newly added tab gets its link bolded at once, without waiting for a selection change.
    ''' </summary>
    Private Sub XtraTabbedMdiManager1_PageAdded(sender As Object, e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs) Handles XtraTabbedMdiManager1.PageAdded
        τονισμενηΕπιλογη(e.Page.Text, FontStyle.Bold)
    End Sub 'XtraTabbedMdiManager1_PageAdded

    Private Sub XtraTabbedMdiManager1_PageRemoved(sender As Object, e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs) Handles XtraTabbedMdiManager1.PageRemoved
        ' With no tabs left, every item whose style is not Regular is reset. While tabs remain,
        ' the highlighting is left to SelectedPageChanged.
        If XtraTabbedMdiManager1.Pages.Count = 0 Then
            For i = 0 To NavBarControl1.Items.Count - 1
                If NavBarControl1.Items(i).Appearance.Font.Style <> FontStyle.Regular Then
                    NavBarControl1.Items(i).Appearance.Font = New Drawing.Font(NavBarControl1.Items(i).Appearance.Font, FontStyle.Regular)
                End If
            Next
        End If
    End Sub 'XtraTabbedMdiManager1_PageRemoved

    Private Sub XtraTabbedMdiManager1_MouseDown(sender As Object, e As MouseEventArgs) Handles XtraTabbedMdiManager1.MouseDown
        ' A right click detaches every MDI child whose Text equals the selected tab's text.
        ' Setting MdiParent to Nothing turns it into a separate top-level window.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            For Each cf As Form In Me.MdiChildren
                If cf.Text = XtraTabbedMdiManager1.SelectedPage.Text Then
                    cf.MdiParent = Nothing
                End If
            Next

        End If
    End Sub 'XtraTabbedMdiManager1_MouseDown

    ''' <summary>
    ''' The method name differs from the item it serves; the Handles clause is what ties it to
    ''' συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem.
    ''' </summary>
    Private Sub λογιστικώνΟμαδωνΕιδωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem.LinkClicked
        ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(xf_συνδυασμοιΛογιστικωνΟμαδων, e.Link.Caption, Me)
    End Sub 'λογιστικώνΟμαδωνΕιδωνNavBarItem_LinkClicked

End Class 'xf_main
