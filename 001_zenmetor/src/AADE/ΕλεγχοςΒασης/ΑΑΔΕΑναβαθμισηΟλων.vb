' Creates and updates the database objects that the invoice-submission and document-matching code
' relies on: a covering index on the submission log, three views, and a set of tables and columns.
' Every SQL text is built by adding a string to a throwaway XElement and reading it back with
' CStr, so the text reaches the server as written. Each public method opens its own
' FensaRo.MdlExecuteSQL on Evteno2ConnectionString, so each can be called on its own. ΚανεIndex
' and κανεView_ΑΑΔΕ_myData read ΑΑΔΕ_SendInvoicesLogs, which ΕλεγχοςΟλωνΤωνΠινακωνΤηςΑΑΔΕ creates,
' so that method must have run on the database first. The class holds no resources, and
' IDisposable only lets callers wrap it in a Using block.
Namespace ΑΑΔΕ.ΕλεγχοςΒασης

    ''' <summary>
    ''' Keeps no state between calls apart from the dispose flag, so one instance can run any of its
    ''' methods in any order once the tables those methods read exist.
    ''' </summary>
    Friend Class ΑΑΔΕΑναβαθμισηΟλων
        Implements System.IDisposable

        ''' <summary>
        ''' Set to True by Dispose(Boolean) and never reset; only Dispose(Boolean) reads it.
        ''' </summary>
        Dim disposedValue As Boolean

        ''' <summary>
        ''' Adds a nonclustered index on ΠαραστατικόGUID of ΑΑΔΕ_SendInvoicesLogs, with the listed
        ''' log columns included, so a lookup by document GUID that reads only those columns can be
        ''' answered from the index without the base table. The IF NOT EXISTS guard checks
        ''' sys.indexes by name only, so once _δεικτης exists, repeat calls do nothing, even if the
        ''' column list in this text is later changed.
        ''' </summary>
        Public Sub ΚανεIndex()
            ' The XElement only carries the multi-line SQL text; its element name "a" never
            ' reaches the server.
            Dim sm = New XElement("a")
            ' The added string becomes the element's text node, so quotes, brackets and Greek
            ' identifiers inside it are kept as they are.
            sm.Add(
                "
                                  IF NOT EXISTS (SELECT * FROM sys.indexes WHERE object_id = OBJECT_ID(N'[dbo].[ΑΑΔΕ_SendInvoicesLogs]') AND name = N'_δεικτης')
                                    BEGIN
	                                    CREATE NONCLUSTERED INDEX [_δεικτης] ON [dbo].[ΑΑΔΕ_SendInvoicesLogs] 
	                                    (
		                                    [ΠαραστατικόGUID] ASC
	                                    )
	                                    INCLUDE ( [LastUpdate],
	                                    [εντολή],
	                                    [postXML],
	                                    [responseXML],
	                                    [StatusCode],
	                                    [InvoiceUid],
	                                    [InvoiceMark],
	                                    [cancellationMark],
	                                    [getXML],
	                                    [myDATALastMARK],
	                                    [myDATACancellationMARK],
	                                    [myDATAcancellationDate]) WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]

                                    END
                                ")

            ' CStr on an XElement returns its Value, the concatenated text content, so the SQL
            ' comes back exactly as it was added, with no XML escaping.
            Dim sql = CStr(sm)

            ' The wrapper is disposed at End Using, so its connection lives only for this one
            ' statement.
            Using executeSQL As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                executeSQL.ExecuteNonQuery(sql, False)
            End Using
        End Sub
        ''' <summary>
        ''' Rebuilds ΑΑΔΕ_myData, which pairs downloaded myDATA invoice records with local documents
        ''' from ΑΑΔΕ_SendInvoicesLogs joined to Παραστατικά and Συναλλασσόμενοι. The pairing uses
        ''' the issue date, the counterpart VAT number and the gross total.
        ''' </summary>
        Public Sub κανεView_ΑΑΔΕ_myData()

            ' CREATE VIEW fails when a view with that name already exists, so the drop runs first;
            ' this is also what lets a changed view text take effect on the next call.
            Dim ΑΑΔΕ_myData_drop = "DROP VIEW [dbo].[ΑΑΔΕ_myData]"
            Dim sm = New XElement("a")
            ' t0 takes the highest mark for each uid, and t3 keeps the myDATA_invoice rows whose
            ' mark equals one of those maxima; the join to t0 is on mark alone, not on uid. SELECT
            ' DISTINCT then removes identical result rows produced by the joins.
            sm.Add(
"

                                   CREATE VIEW [dbo].[ΑΑΔΕ_myData]
AS
SELECT DISTINCT 
                         dbo.myDATA_invoiceHeader.aa, dbo.myDATA_invoiceHeader.issueDate, dbo.myDATA_invoiceHeader.invoice_Id, t3.mark, t3.uid, 
                         dbo.myDATA_invoiceHeader.invoiceType, dbo.myDATA_counterpart.vatNumber, dbo.myDATA_invoiceSummary.totalGrossValue, t4.ΠαραστατικόGUID
FROM            dbo.myDATA_invoiceHeader INNER JOIN
                             (SELECT        dbo.myDATA_invoice.mark, dbo.myDATA_invoice.uid, dbo.myDATA_invoice.invoice_Id
                               FROM            dbo.myDATA_invoice INNER JOIN
                                                             (SELECT        uid, MAX(mark) AS mark
                                                               FROM            dbo.myDATA_invoice AS myDATA_invoice_1
                                                               GROUP BY uid) AS t0 ON t0.mark = dbo.myDATA_invoice.mark) AS t3 ON t3.invoice_Id = dbo.myDATA_invoiceHeader.invoice_Id INNER JOIN
                         dbo.myDATA_counterpart ON dbo.myDATA_counterpart.invoice_Id = dbo.myDATA_invoiceHeader.invoice_Id INNER JOIN
                         dbo.myDATA_invoiceSummary ON dbo.myDATA_invoiceSummary.invoice_Id = dbo.myDATA_invoiceHeader.invoice_Id INNER JOIN
                             (SELECT        dbo.ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID, dbo.Συναλλασσόμενοι.ΑΦΜ, dbo.Παραστατικά.ΗμερομηνίαΠαραστατικού, dbo.Παραστατικά.Πληρωτέο, 
                                                         YEAR(dbo.Παραστατικά.ΗμερομηνίαΠαραστατικού) + '-' + MONTH(dbo.Παραστατικά.ΗμερομηνίαΠαραστατικού) 
                                                         + '-' + DAY(dbo.Παραστατικά.ΗμερομηνίαΠαραστατικού) AS hmnia
                               FROM            dbo.ΑΑΔΕ_SendInvoicesLogs INNER JOIN
                                                         dbo.Παραστατικά ON dbo.Παραστατικά.id = dbo.ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID INNER JOIN
                                                         dbo.Συναλλασσόμενοι ON dbo.Συναλλασσόμενοι.id = dbo.Παραστατικά.ΣυναλλασσόμενοςGUID) AS t4 ON CAST(YEAR(t4.ΗμερομηνίαΠαραστατικού) 
                         AS nvarchar(4)) + '-' + RIGHT('0' + CAST(MONTH(t4.ΗμερομηνίαΠαραστατικού) AS nvarchar(2)), 2) + '-' + RIGHT('0' + CAST(DAY(t4.ΗμερομηνίαΠαραστατικού) 
                         AS nvarchar(2)), 2) = dbo.myDATA_invoiceHeader.issueDate AND dbo.myDATA_counterpart.vatNumber = t4.ΑΦΜ AND 
                         ROUND(dbo.myDATA_invoiceSummary.totalGrossValue, 1) = ROUND(t4.Πληρωτέο, 1)

                               "
            )

            ' The join to t4 rebuilds the local document date as zero-padded year-month-day text
            ' to compare with issueDate: month 3 gives RIGHT('0' + '3', 2) = '03', and month 12
            ' gives RIGHT('012', 2) = '12'. Totals are compared after ROUND(..., 1), so 100.04 and
            ' 100.00 both become 100.0 and match, while 100.06 becomes 100.1 and does not.
            Dim sql = CStr(sm)


            Using executeSQL As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                ' Drop and create run in this order on the same wrapper; the create depends on the
                ' name having been freed.
                executeSQL.ExecuteNonQuery(ΑΑΔΕ_myData_drop, False)
                executeSQL.ExecuteNonQuery(sql, False)
            End Using
        End Sub
        ''' <summary>
        ''' Rebuilds myDATA_allView from myDATA_all. Rows with a NULL uid are left out, and rows
        ''' that agree on uid and on every listed header and total column collapse into one row
        ''' carrying the highest mark. For example, two rows with the same uid and totals but marks
        ''' 5 and 7 give one row with mark 7; if their totalGrossValue differed, they would remain
        ''' two rows.
        ''' </summary>
        Public Sub κανεView_myDATA_allView()

            ' Dropped first for the same reason as ΑΑΔΕ_myData: CREATE VIEW cannot replace an
            ' existing view.
            Dim delviews = "DROP VIEW [dbo].[myDATA_allView]"
            Dim sm = New XElement("a")
            sm.Add(
"

                                    CREATE VIEW [dbo].[myDATA_allView] AS
                                                SELECT        uid, MAX(mark) AS mark
                                                --, cancelledByMark
                                                , series, aa, issueDate, invoiceType, vatNumber, totalNetValue, totalVatAmount, totalWithheldAmount, totalFeesAmount, 
                                                        totalStampDutyAmount, totalOtherTaxesAmount, totalDeductionsAmount, totalGrossValue
                                                FROM            dbo.myDATA_all
                                                WHERE        (uid IS NOT NULL)
                                                GROUP BY 
                                                    --cancelledByMark, 
                                                    series, aa, issueDate, invoiceType, vatNumber, totalNetValue, totalVatAmount, totalWithheldAmount, totalFeesAmount, totalStampDutyAmount, 
                                                totalOtherTaxesAmount, totalDeductionsAmount, totalGrossValue, uid"
            )
            ' Any column added to the SELECT list must also be added to the GROUP BY list, because
            ' every non-aggregated column has to be grouped.
            Dim sql = CStr(sm)


            ' Uses the same connection setting as the other methods, and the wrapper is disposed
            ' as soon as both statements have been sent.
            Using executeSQL As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                executeSQL.ExecuteNonQuery(delviews, False)
                executeSQL.ExecuteNonQuery(sql, False)
            End Using
        End Sub

        ''' <summary>
        ''' Repairs the ΕιδώνΛογιστικήΟμάδαGUID link on Είδη in two passes. The first pass clears
        ''' links that no longer resolve to a group with a description. The second pass fills every
        ''' empty link from the ΕιδώνΛογιστικήΟμάδα row whose Περιγραφή equals the Περιγραφή of the
        ''' item's ΕίδηΚατηγορίες row.
        ''' </summary>
        Public Sub ενημερωσηΛογιστικηςΟμαδας()

            Dim sm = New XElement("a")
            ' The LEFT OUTER JOIN leaves Περιγραφή NULL when no group row has the stored id, and
            ' also when the matched group's own Περιγραφή is NULL; both cases set the link to
            ' NULL. Items whose link is already NULL match too and stay NULL.
            sm.Add(
                " /*Κάνει NULL τις ΛογιστικέςΟμάδες γιατί μπορεί να έχει ""σκουπίδια GUIDs"" από αλλες λογιστικές ομάδες που έχουν διαγραφεί*/
                                   UPDATE       Είδη
                                        SET                ΕιδώνΛογιστικήΟμάδαGUID = NULL
                                        FROM            Είδη LEFT OUTER JOIN
                                                                 ΕιδώνΛογιστικήΟμάδα ON Είδη.ΕιδώνΛογιστικήΟμάδαGUID = ΕιδώνΛογιστικήΟμάδα.id
                                        WHERE        (ΕιδώνΛογιστικήΟμάδα.Περιγραφή IS NULL)
                               "
            )
            Dim sql = CStr(sm)


            ' The second statement touches only items whose link is NULL or the all-zero GUID, so
            ' links kept by the first pass are never overwritten. An item whose category has no
            ' group with the same description keeps its empty link.
            Dim sm2 = New XElement("a")

            sm2.Add(
"
                                   UPDATE
	                                    Είδη
                                    SET
	                                    ΕιδώνΛογιστικήΟμάδαGUID = ΕιδώνΛογιστικήΟμάδα.id
                                    FROM
	                                    ΕιδώνΛογιστικήΟμάδα 
                                    INNER JOIN
	                                    ΕίδηΚατηγορίες ON ΕιδώνΛογιστικήΟμάδα.Περιγραφή = ΕίδηΚατηγορίες.Περιγραφή 
                                    INNER JOIN
	                                    Είδη ON ΕίδηΚατηγορίες.id = Είδη.ΚατηγορίαGUID
                                    WHERE
	                                    ISNULL(Είδη.ΕιδώνΛογιστικήΟμάδαGUID, '00000000-0000-0000-0000-000000000000') = '00000000-0000-0000-0000-000000000000'
                               "
)
            Dim sql2 = CStr(sm2)

            ' Order matters: running the fill before the clear would leave dangling GUIDs in
            ' place, because the fill skips any link that is not empty.
            Using executeSQL As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                executeSQL.ExecuteNonQuery(sql, True)
                executeSQL.ExecuteNonQuery(sql2, True)
            End Using
        End Sub
        ''' <summary>
        ''' Runs the full schema pass in a fixed order: the sixteen numbered table checks, then the
        ''' table and column additions, then ΑΑΔΕ_ΕλεγχοιΕ3, and last the ΑΑΔΕ_χαρακτηρισμώνΕλείψεις
        ''' view, which reads columns added in the earlier steps.
        ''' </summary>
        Public Sub ΕλεγχοςΟλωνΤωνΠινακωνΤηςΑΑΔΕ()
            ' Each checker is created, run and disposed before the next one starts, in order from
            ' 8_01 to 8_16, so no two of them are alive at the same time.
            Using xEidhParastatikon As New ΑΑΔΕ_8_01_ΕιδηΠαραστατικων
                xEidhParastatikon.Ελεγχος()
            End Using
            Using xΚατηγοριαΦΠΑ As New ΑΑΔΕ_8_02_ΚατηγοριαΦΠΑ
                xΚατηγοριαΦΠΑ.Ελεγχος()
            End Using
            Using xΚατηγοριαΑιτιαςΕξαιρεσηςΦΠΑ As New ΑΑΔΕ_8_03_ΚατηγοριαΑιτιαςΕξαιρεσηςΦΠΑ
                xΚατηγοριαΑιτιαςΕξαιρεσηςΦΠΑ.Ελεγχος()
            End Using
            Using xΚατηγοριαΠαρακρατουμενωνΦορων As New ΑΑΔΕ_8_04_ΚατηγοριαΠαρακρατουμενωνΦορων
                xΚατηγοριαΠαρακρατουμενωνΦορων.Ελεγχος()
            End Using
            Using xΚατηγοριαΛοιπωνΦορων As New ΑΑΔΕ_8_05_ΚατηγοριαΛοιπωνΦορων
                xΚατηγοριαΛοιπωνΦορων.Ελεγχος()
            End Using
            Using xΚατηγοριαΣυντελεστηΧαρτοσημου As New ΑΑΔΕ_8_06_ΚατηγοριαΣυντελεστηΧαρτοσημου
                xΚατηγοριαΣυντελεστηΧαρτοσημου.Ελεγχος()
            End Using
            Using xΚατηγοριαΤελων As New ΑΑΔΕ_8_07_ΚατηγοριαΤελων
                xΚατηγοριαΤελων.Ελεγχος()
            End Using
            Using xΚωδικοιΚατηγοριωνΧαρακτηρισμουΕσοδων As New ΑΑΔΕ_8_08_ΚωδικοιΚατηγοριωνΧαρακτηρισμουΕσοδων
                xΚωδικοιΚατηγοριωνΧαρακτηρισμουΕσοδων.Ελεγχος()
            End Using
            Using xΚωδικοςΤυπουΧαρακτηρισμουΕσοδων As New ΑΑΔΕ_8_09_ΚωδικοςΤυπουΧαρακτηρισμουΕσοδων
                xΚωδικοςΤυπουΧαρακτηρισμουΕσοδων.Ελεγχος()
            End Using
            Using xΚωδικοςΚατηγοριαςΧαρακτηρισμουΕξοδων As New ΑΑΔΕ_8_10_ΚωδικοςΚατηγοριαςΧαρακτηρισμουΕξοδων
                xΚωδικοςΚατηγοριαςΧαρακτηρισμουΕξοδων.Ελεγχος()
            End Using
            Using xΚωδικοςΤυπουΧαρακτηρισμουΕξοδων As New ΑΑΔΕ_8_11_ΚωδικοςΤυπουΧαρακτηρισμουΕξοδων
                xΚωδικοςΤυπουΧαρακτηρισμουΕξοδων.Ελεγχος()
            End Using
            Using xΤροποιΠληρωμης As New ΑΑΔΕ_8_12_ΤροποιΠληρωμης
                xΤροποιΠληρωμης.Ελεγχος()
            End Using
            Using xΕιδοςΠοσοτητας As New ΑΑΔΕ_8_13_ΕιδοςΠοσοτητας
                xΕιδοςΠοσοτητας.Ελεγχος()
            End Using
            Using xΣκοποςΔιακινησης As New ΑΑΔΕ_8_14_ΣκοποςΔιακινησης
                xΣκοποςΔιακινησης.Ελεγχος()
            End Using
            Using xΕπισημανση As New ΑΑΔΕ_8_15_Επισημανση
                xΕπισημανση.Ελεγχος()
            End Using
            Using xΕιδοςΓραμμης As New ΑΑΔΕ_8_16_ΕιδοςΓραμμης
                xΕιδοςΓραμμης.Ελεγχος()
            End Using


            ' Receives the view text built at the end of the method.
            Dim sql As String


            ' A single wrapper serves every table, column and view step below, and it is still
            ' open while ΑΑΔΕ_ΕλεγχοιΕ3 runs.
            Using executeSQL As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)


                ' MDL_vartypes supplies the type values passed to AddNewColumn. It is disposed
                ' before ΑΑΔΕ_ΕλεγχοιΕ3 runs.
                Using xvartypes As New FensaRo.MDL_vartypes

                    ' Reassigned at the top of each block, so every call in a block goes to the
                    ' table named there.
                    Dim tableName As String
                    '##################################################################

                    tableName = "ΑΑΔΕ_SendInvoicesLogs"
                    ' This table and these columns are what ΚανεIndex indexes and includes and
                    ' what κανεView_ΑΑΔΕ_myData joins on, so this block has to have run before
                    ' either of those methods.
                    executeSQL.CreateNewTable_sql(tableName, True, True)
                    executeSQL.AddNewColumn(tableName, "ΠαραστατικόGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "εντολή", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "postXML", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "responseXML", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "Index", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "StatusCode", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "InvoiceUid", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "InvoiceMark", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "cancellationMark", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "τελευταίοSuccess", xvartypes._bitBoolean)
                    executeSQL.AddNewColumn(tableName, "getXML", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "myDATALastMARK", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "myDATACancellationMARK", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "myDATAcancellationDate", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "qrUrl", xvartypes._nvarchar)

                    '##################################################################
                    tableName = "ΑΑΔΕ_RequestedDocs"
                    ' ΑΑΔΕ_RequestedDocs is the left side of the ΑΑΔΕ_χαρακτηρισμώνΕλείψεις view
                    ' created at the end, so its ΠαραστατικόGUID column must exist before that
                    ' view is built.
                    executeSQL.CreateNewTable_sql(tableName, True, True)
                    executeSQL.AddNewColumn(tableName, "ΠαραστατικόGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "responseXML", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "InvoiceUid", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "InvoiceMark", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "issueDate", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "series_aa", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "vatNumber", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "totalGrossValue", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "invoiceType", xvartypes._nvarchar)
                    ' Unlike the columns above, this call passes a fourth argument, the SQL text
                    ' cast(0 as bit).
                    executeSQL.AddNewColumn(tableName, "διορθωμένοΜεΤοΧέρι", xvartypes._bitBoolean, "cast(0 as bit)")

                    '#################################################################################################################################
                    tableName = "ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"
                    ' The view at the end reads ΠαραστατικόGUID and six of the next seven columns
                    ' by these exact names, so renaming any of them makes that CREATE VIEW fail.
                    executeSQL.CreateNewTable_sql(tableName, True, True)
                    executeSQL.AddNewColumn(tableName, "ΠαραστατικόGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "ειδώνΛογιστικήΟμάδαGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "κατηγορίαΦορολογίαςGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "μοντέλοςΣύνδεσηςGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", xvartypes._nvarchar)


                    '##################################################################
                    tableName = "ΑΑΔΕ_ΓενικέςΠαράμετροι"
                    executeSQL.CreateNewTable_sql(tableName, True, True)
                    executeSQL.AddNewColumn(tableName, "Χρήστης", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "Κωδικός", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΧρήστηςTest", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΚωδικόςTest", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "POSTTest", xvartypes._bitBoolean)
                    executeSQL.AddNewColumn(tableName, "GETTest", xvartypes._bitBoolean)
                    ' Rows stored with NULL in these bit columns, including rows that existed
                    ' before the columns were added, are set to 0. Once no NULLs remain, the
                    ' updates change nothing on later runs. The {"POSTTest"} and {"GETTest"} holes
                    ' only insert the literal column names.
                    executeSQL.ExecuteNonQuery($"update {tableName} set {"POSTTest"} = cast(0 as bit) where {"POSTTest"} is null", True)
                    executeSQL.ExecuteNonQuery($"update {tableName} set {"GETTest"} = cast(0 as bit) where {"GETTest"} is null", True)

                    '##################################################################
                    tableName = "ΠαραστατικάΠαράμετροι"
                    ' No CreateNewTable_sql call is made for ΠαραστατικάΠαράμετροι or for the
                    ' other tables in this method that only receive columns, so those tables have
                    ' to exist already.
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", xvartypes._nvarchar)
                    '################
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΣκοπόςΔιακίνησης", xvartypes._nvarchar)
                    '################
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚωδικόςΥποκαταστήματος", xvartypes._nvarchar)
                    '################
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΕνέργεια", xvartypes._nvarchar)
                    '################
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΑυτοπαράδοση", xvartypes._bitBoolean, "0")
                    '################
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΑυτοτιμολόγιση", xvartypes._bitBoolean, "0")
                    ' Sets NULLs in ΑΑΔΕΑυτοτιμολόγιση to false, the same way the
                    ' ΑΑΔΕ_ΓενικέςΠαράμετροι bit columns are handled above.
                    executeSQL.ExecuteNonQuery($"update {tableName} set {"ΑΑΔΕΑυτοτιμολόγιση"} = cast(0 as bit) where {"ΑΑΔΕΑυτοτιμολόγιση"} is null", True)

                    '##################################################################
                    tableName = "ΤρόποιΠληρωμής"
                    ' Each of the next several existing tables gains a single nvarchar column for
                    ' a code on its rows.
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕκωδικόςΤρόπουΠληρωμής", xvartypes._nvarchar)
                    '##################################################################
                    tableName = "ΕίδηΚατΦΠΑ"
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚατηγορίαΦΠΑ", xvartypes._nvarchar)

                    '##################################################################
                    tableName = "Κρατήσεις"
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚωδικόςΚρατήσεων", xvartypes._nvarchar)

                    '##################################################################
                    tableName = "ΕίδηΚλάσηΦΠΑ"
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", xvartypes._nvarchar)

                    '##################################################################
                    tableName = "ΕίδηΜονΜέτρ"
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΕίδοςΠοσότητας", xvartypes._nvarchar)
                    '########################################
                    tableName = "ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων"

                    ' Created here, unlike the tables just above. Each row ties three
                    ' uniqueidentifier columns to a set of nvarchar code columns.
                    executeSQL.CreateNewTable_sql(tableName, True, True)
                    executeSQL.AddNewColumn(tableName, "ΕιδώνΛογιστικήΟμάδαGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "ΚατηγορίαΦορολογίαςGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "ΜοντέλοΣύνδεσηςΓΛGUID", xvartypes._uniqueidentifier)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕτύποςΓραμμής", xvartypes._nvarchar)
                    ' Placed straight after its column is added, so existing rows get empty text
                    ' instead of NULL in ΑΑΔΕτύποςΓραμμής.
                    executeSQL.ExecuteNonQuery($"Update {tableName} set ΑΑΔΕτύποςΓραμμής = '' where ΑΑΔΕτύποςΓραμμής is null", True)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΚρατήσεις", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΕπιβαρύνσεις", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΧαρτόσημο", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΤέλος", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΑΑΔΕΛοιπέςΚρατήσεις", xvartypes._nvarchar)

                    ' The five tables from here to the end of the block each get the same three
                    ' columns: one nvarchar Λογαριασμός and two int columns, ΣυντΧρέωσης and
                    ' ΣυντΠίστωσης.
                    tableName = "ΑΑΔΕΚατηγορίαΛοιπώνΦόρων"
                    executeSQL.AddNewColumn(tableName, "Λογαριασμός", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΣυντΧρέωσης", xvartypes._int)
                    executeSQL.AddNewColumn(tableName, "ΣυντΠίστωσης", xvartypes._int)

                    tableName = "ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων"
                    executeSQL.AddNewColumn(tableName, "Λογαριασμός", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΣυντΧρέωσης", xvartypes._int)
                    executeSQL.AddNewColumn(tableName, "ΣυντΠίστωσης", xvartypes._int)

                    tableName = "ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου"
                    executeSQL.AddNewColumn(tableName, "Λογαριασμός", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΣυντΧρέωσης", xvartypes._int)
                    executeSQL.AddNewColumn(tableName, "ΣυντΠίστωσης", xvartypes._int)

                    tableName = "ΑΑΔΕΚατηγορίαΤελών"
                    executeSQL.AddNewColumn(tableName, "Λογαριασμός", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΣυντΧρέωσης", xvartypes._int)
                    executeSQL.AddNewColumn(tableName, "ΣυντΠίστωσης", xvartypes._int)

                    tableName = "ΑΑΔΕΚατηγορίαΚρατήσεων"
                    executeSQL.AddNewColumn(tableName, "Λογαριασμός", xvartypes._nvarchar)
                    executeSQL.AddNewColumn(tableName, "ΣυντΧρέωσης", xvartypes._int)
                    executeSQL.AddNewColumn(tableName, "ΣυντΠίστωσης", xvartypes._int)

                End Using

                ' Runs after all table and column steps, with MDL_vartypes already disposed, and
                ' before the view is rebuilt.
                Using xΕλεγχωι As New ΑΑΔΕ_ΕλεγχοιΕ3
                    xΕλεγχωι.Ελεγχος()
                End Using

                ' CREATE VIEW cannot replace an existing view, so the old one is dropped first
                ' through the same wrapper.
                Dim drop = New XElement("a")
                drop.Add(
                "DROP VIEW [dbo].[ΑΑΔΕ_χαρακτηρισμώνΕλείψεις]")
                Dim sqlDrop = CStr(drop)
                executeSQL.ExecuteNonQuery(sqlDrop, False)


                ' For each ΑΑΔΕ_RequestedDocs row, λάθη holds the first message when no
                ' ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί row shares its GUID. It holds the second message
                ' when a matching row has any of six listed fields NULL or equal to the all-zero
                ' GUID text, and empty text otherwise. SELECT DISTINCT * collapses duplicates: a
                ' document with three complete rows appears once with empty λάθη, while one with a
                ' complete and an incomplete row appears twice.
                Dim sm11 = New XElement("a")
                sm11.Add(
                "CREATE VIEW [dbo].[ΑΑΔΕ_χαρακτηρισμώνΕλείψεις]
                            AS
                            select distinct *
                            from
	                            (
                            SELECT  ΑΑΔΕ_RequestedDocs.ΠαραστατικόGUID, 
	                            case when isnull(ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID,'00000000-0000-0000-0000-000000000000') = '00000000-0000-0000-0000-000000000000' then 'εκτελέστε την ενέργεια δημιουργίας χαρακτηρισμών' 
		                            else case when isnull(ειδώνΛογιστικήΟμάδαGUID,'00000000-0000-0000-0000-000000000000') = '00000000-0000-0000-0000-000000000000' 
				                            or isnull(κατηγορίαΦορολογίαςGUID,'00000000-0000-0000-0000-000000000000') ='00000000-0000-0000-0000-000000000000' 
				                            or isnull(μοντέλοςΣύνδεσηςGUID,'00000000-0000-0000-0000-000000000000')='00000000-0000-0000-0000-000000000000'
				                            or isnull(ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού,'00000000-0000-0000-0000-000000000000')='00000000-0000-0000-0000-000000000000'
				                            or isnull(ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων,'00000000-0000-0000-0000-000000000000') = '00000000-0000-0000-0000-000000000000'
				                            or isnull(ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID,'00000000-0000-0000-0000-000000000000')='00000000-0000-0000-0000-000000000000' then 'συμπληρώστε τον πίνακα στην επιλογή: Συνδέσεις/Συνδυασμοί λογιστικών ομάδων'
				                            else '' 
			                            end
	                            end as λάθη

                            FROM 
	                            ΑΑΔΕ_RequestedDocs
                            LEFT OUTER JOIN
	                            ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί on ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID = ΑΑΔΕ_RequestedDocs.ΠαραστατικόGUID 
                            ) as t01 ")

                ' Runs last because the view reads ΑΑΔΕ_RequestedDocs and
                ' ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί columns added earlier in this method.
                sql = CStr(sm11)
                executeSQL.ExecuteNonQuery(sql, False)

            End Using

        End Sub


        ''' <summary>
        ''' The class owns no managed or unmanaged resources, so the disposing branch is empty, and
        ''' the flag is set to True on every call.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

        ''' <summary>
        ''' Calls Dispose(True), then tells the runtime not to run a finalizer for this instance;
        ''' the class defines no finalizer of its own.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
    End Class
End Namespace
