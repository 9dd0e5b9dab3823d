Imports DevExpress.XtraGrid.Views.Grid

''' <summary>Cancelling a transmitted document by its MARK, from the sent list's menu and from the ERP's queue.</summary>
Public Class ΑκύρωσηTests
    Inherits Εταιρεία

    ''' <summary>
    ''' Passes the running program to Εταιρεία, whose constructor sets up the company's parameters
    ''' and mappings for this test and registers how each is undone.
    ''' </summary>
    Public Sub New(πρόγραμμα As ΠρόγραμμαΣεΛειτουργία)
        MyBase.New(πρόγραμμα)
    End Sub

    ''' <summary>
    ''' Three cancellations of MARKs run here: a first one from the sent list, a repeat of it that
    ''' the service refuses, and one queued by the ERP for the second invoice.
    ''' </summary>
    <Fact>
    Public Sub Ακυρώνει_με_το_ΜΑΡΚ_μία_φορά()
        ' Two invoices, 41 and 42, are posted so that the sent list holds more than one row and
        ' the row has to be found by its MARK rather than by position.
        Dim τιμολόγιο = Παραστατικό(ΣειράΤιμολογίων, 41, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 70D))
        Dim δεύτερο = Παραστατικό(ΣειράΤιμολογίων, 42, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 80D))
        Ουρά(τιμολόγιο, "ΑΑΔΕ_POST_Invoice")
        Ουρά(δεύτερο, "ΑΑΔΕ_POST_Invoice")
        ' The value Περίμενε returns is used as the invoice's MARK, and only a log with StatusCode
        ' 'Success' counts; the second wait makes sure invoice 42 is sent too before the list is
        ' opened.
        Dim ΜΑΡΚ = CStr(ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Εκτέλεσε("SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0 AND StatusCode = 'Success'", τιμολόγιο)))
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Εκτέλεσε("SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0 AND StatusCode = 'Success'", δεύτερο))

        ' The sent list: the user picks the invoice and, from its menu, sends its cancellation.
        Πρόγραμμα.ΠάτησεΣύνδεσμο("Απεσταλμένα")
        Dim λίστα = Πρόγραμμα.Παράθυρο("Απεσταλμένα")
        ' Πεδίο fetches the window's grid view and menu item by their field names, so renaming
        ' either field in the form breaks this lookup.
        Dim πλέγμα = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of GridView)(λίστα, "λισταΠαραστατικώνGridView")
        Dim ακύρωση = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of ToolStripMenuItem)(λίστα, "ΑποστολήΑκύρωσηςToolStripMenuItem")
        ' Ακύρωσε selects the row on the program's thread, then posts the menu click with
        ' BeginInvoke, which does not wait for it, so the test can go on to answer the
        ' confirmation dialog the click opens.
        Dim Ακύρωσε = Sub()
                          Πρόγραμμα.Στο(Sub()
                                            ' First throws when no row has this InvoiceMark, so
                                            ' the list must already show the sent invoice;
                                            ' ClearSelection keeps any earlier selection from
                                            ' being cancelled along with it.
                                            Dim θέση = Enumerable.Range(0, πλέγμα.RowCount).First(Function(i) CStr(πλέγμα.GetRowCellValue(i, "InvoiceMark")) = ΜΑΡΚ)
                                            πλέγμα.ClearSelection()
                                            πλέγμα.FocusedRowHandle = θέση
                                            πλέγμα.SelectRow(θέση)
                                        End Sub)
                          λίστα.BeginInvoke(New Action(Sub() ακύρωση.PerformClick()))
                          ' Απάντησε answers the dialog that is shown with OK and returns its
                          ' text; the first dialog must be the confirmation.
                          Assert.Contains("Επιβεβαίωση ακύρωσης", Πρόγραμμα.Απάντησε(DialogResult.OK))
                      End Sub
        Ακύρωσε()
        ' Only after the confirmation does the completion message come, so the two answers must be
        ' given in this order.
        Assert.Contains("ολοκληρώθηκε", Πρόγραμμα.Απάντησε(DialogResult.OK))
        Dim ακυρωτικό = CStr(Εκτέλεσε("SELECT cancellationMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο))
        ' Both marks are parsed as numbers, so a null or non-numeric cancellationMark fails here;
        ' the cancellation is issued after the invoice, so its mark is expected to be larger, e.g.
        ' 400001 for the invoice and 400003 for its cancellation.
        Assert.True(Long.Parse(ακυρωτικό) > Long.Parse(ΜΑΡΚ))

        ' Again: the service refuses (already cancelled) and the user reads why; the cancellation MARK stays.
        Ακύρωσε()
        ' The refusal comes as its own dialog before the usual completion message, so two answers
        ' are needed.
        Assert.Contains("already cancelled", Πρόγραμμα.Απάντησε(DialogResult.OK))
        Assert.Contains("ολοκληρώθηκε", Πρόγραμμα.Απάντησε(DialogResult.OK))
        ' The stored mark from the first cancellation is compared as it was read, so the refusal
        ' must neither overwrite nor clear it.
        Assert.Equal(ακυρωτικό, Εκτέλεσε("SELECT cancellationMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο))
        Πρόγραμμα.Στο(Sub() λίστα.Close())

        ' The ERP queues the cancellation of the second one; the service sends it.
        Ουρά(δεύτερο, "ΑΑΔΕ_POST_InvoiceCancel")
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Not IsDBNull(Εκτέλεσε("SELECT cancellationMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", δεύτερο)))
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() CInt(Εκτέλεσε("SELECT COUNT(*) FROM AppDataJobs WHERE IDΠαραστατικό = @p0", δεύτερο)) = 0)
    End Sub

    ''' <summary>
    ''' Two ways a cancellation fails are tried, the service being unreachable and the database
    ''' refusing the update, and each must leave that document's cancellationMark null while the
    ''' other document's stays unchanged.
    ''' </summary>
    <Fact>
    Public Sub Ακύρωση_που_δεν_στάλθηκε_ή_δεν_γράφτηκε_δεν_περνά_για_γραμμένη()
        Dim πρώτο = Παραστατικό(ΣειράΤιμολογίων, 43, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 30D))
        Dim δεύτερο = Παραστατικό(ΣειράΤιμολογίων, 44, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 40D))
        Ουρά(πρώτο, "ΑΑΔΕ_POST_Invoice")
        Ουρά(δεύτερο, "ΑΑΔΕ_POST_Invoice")
        ' ΜΑΡΚ waits for each document's successful log in turn, so both rows exist before the
        ' list is opened.
        Dim ΜΑΡΚ = Function(έγγραφο As Guid) CStr(ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Εκτέλεσε("SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0 AND StatusCode = 'Success'", έγγραφο)))
        Dim ΜΑΡΚ1 = ΜΑΡΚ(πρώτο), ΜΑΡΚ2 = ΜΑΡΚ(δεύτερο)
        ' Ακυρωτικό returns the raw value, so that a NULL column arrives as DBNull and IsDBNull
        ' can test it.
        Dim Ακυρωτικό = Function(έγγραφο As Guid) Εκτέλεσε("SELECT cancellationMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", έγγραφο)

        Πρόγραμμα.ΠάτησεΣύνδεσμο("Απεσταλμένα")
        Dim λίστα = Πρόγραμμα.Παράθυρο("Απεσταλμένα")
        Dim πλέγμα = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of GridView)(λίστα, "λισταΠαραστατικώνGridView")
        Dim ακύρωση = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of ToolStripMenuItem)(λίστα, "ΑποστολήΑκύρωσηςToolStripMenuItem")
        ' Same as in the first test, but the row to select is given by its MARK, so the same
        ' window can cancel either document.
        Dim Ακύρωσε = Sub(μάρκ As String)
                          Πρόγραμμα.Στο(Sub()
                                            Dim θέση = Enumerable.Range(0, πλέγμα.RowCount).First(Function(i) CStr(πλέγμα.GetRowCellValue(i, "InvoiceMark")) = μάρκ)
                                            πλέγμα.ClearSelection()
                                            πλέγμα.FocusedRowHandle = θέση
                                            πλέγμα.SelectRow(θέση)
                                        End Sub)
                          λίστα.BeginInvoke(New Action(Sub() ακύρωση.PerformClick()))
                          Assert.Contains("Επιβεβαίωση ακύρωσης", Πρόγραμμα.Απάντησε(DialogResult.OK))
                      End Sub
        ' The first is cancelled; the service's answer stays in the program's folder.
        Ακύρωσε(ΜΑΡΚ1)
        Assert.Contains("ολοκληρώθηκε", Πρόγραμμα.Απάντησε(DialogResult.OK))
        ' The first document's cancellation mark is kept to show later that the failures did not
        ' touch it.
        Dim ακυρωτικό1 = CStr(Ακυρωτικό(πρώτο))

        ' The service cannot be reached: the user reads that the cancellation failed, and the second does not take
        ' the first one's cancellation MARK from that answer.
        ΠρόγραμμαΣεΛειτουργία.Ρύθμιση("myDATAUrlTest", "http://127.0.0.1:1/")
        ΣτοΤέλος(Sub() ΠρόγραμμαΣεΛειτουργία.Ρύθμιση("myDATAUrlTest", ΠρόγραμμαΣεΛειτουργία.ΥπηρεσίαTest))
        Ακύρωσε(ΜΑΡΚ2)
        ' The failure shows its own error dialog and is still followed by the completion message,
        ' so both need answers.
        Assert.Contains("πρόβλημα στην εκτέλεση εντολής ακύρωσης", Πρόγραμμα.Απάντησε(DialogResult.OK))
        Assert.Contains("ολοκληρώθηκε", Πρόγραμμα.Απάντησε(DialogResult.OK))
        Assert.True(IsDBNull(Ακυρωτικό(δεύτερο)))
        Assert.Equal(ακυρωτικό1, Ακυρωτικό(πρώτο))

        ' The service cancels it but the database refuses the cancellation MARK: the user reads the database's
        ' error, with the statement that holds the MARK.
        ΠρόγραμμαΣεΛειτουργία.Ρύθμιση("myDATAUrlTest", ΠρόγραμμαΣεΛειτουργία.ΥπηρεσίαTest)
        ' The trigger's name carries this run's number; it raises an error only when an update
        ' sets cancellationMark on the row of the second MARK, so the first document's row can
        ' still be updated. ΣτοΤέλος is registered right after the trigger is created, so it is
        ' dropped even if a later assertion fails.
        Dim σκανδάλη = "ΑΑΔΕ_SendInvoicesLogs_Άρνηση" & Αριθμός
        Εκτέλεσε($"CREATE TRIGGER {σκανδάλη} ON ΑΑΔΕ_SendInvoicesLogs AFTER UPDATE AS " &
                 $"IF EXISTS (SELECT * FROM inserted WHERE InvoiceMark = '{ΜΑΡΚ2}' AND cancellationMark IS NOT NULL) RAISERROR('Η βάση δεν δέχτηκε την αλλαγή.', 16, 1)")
        ΣτοΤέλος(Sub() Εκτέλεσε($"DROP TRIGGER {σκανδάλη}"))
        Ακύρωσε(ΜΑΡΚ2)
        ' The error text is kept so two things can be checked in it: the database's own message,
        ' and the statement that holds the MARK, which names cancellationMark.
        Dim λάθος = Πρόγραμμα.Απάντησε(DialogResult.OK)
        Assert.Contains("Η βάση δεν δέχτηκε την αλλαγή.", λάθος)
        Assert.Contains("cancellationMark", λάθος)
        Assert.Contains("ολοκληρώθηκε", Πρόγραμμα.Απάντησε(DialogResult.OK))
        Assert.True(IsDBNull(Ακυρωτικό(δεύτερο)))
        Πρόγραμμα.Στο(Sub() λίστα.Close())
    End Sub
End Class
