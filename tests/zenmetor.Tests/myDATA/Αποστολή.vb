Imports System.Xml.Linq

''' <summary>The InvoicesDoc a document is sent as, and the answer kept in ΑΑΔΕ_SendInvoicesLogs.</summary>
Public Class ΑποστολήTests
    Inherits Εταιρεία

    ''' <summary>
    ''' Names in the posted XML are compared with their namespace strings exactly as written here,
    ''' so Element finds nothing, and Τιμή returns Nothing, when a namespace differs from the one
    ''' the program writes.
    ''' </summary>
    Private Shared ReadOnly Inv As XNamespace = "http://www.aade.gr/myDATA/invoice/v1.0"
    Private Shared ReadOnly Icls As XNamespace = "https://www.aade.gr/myDATA/incomeClassificaton/v1.0"
    Private Shared ReadOnly Ecls As XNamespace = "https://www.aade.gr/myDATA/expensesClassificaton/v1.0"

    Public Sub New(πρόγραμμα As ΠρόγραμμαΣεΛειτουργία)
        MyBase.New(πρόγραμμα)
    End Sub

    ''' <summary>The ERP queues the document; the service sends it; its log's posted invoice.</summary>
    Private Function Στάλθηκε(έγγραφο As Guid) As XElement
        Ουρά(έγγραφο, "ΑΑΔΕ_POST_Invoice")
        ' Waits until the log has any StatusCode and then requires Success; postXML is parsed and
        ' its invoice element is returned for the assertions.
        Assert.Equal("Success", ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Εκτέλεσε("SELECT StatusCode FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", έγγραφο)))
        Return XElement.Parse(CStr(Εκτέλεσε("SELECT postXML FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", έγγραφο))).Element(Inv + "invoice")
    End Function

    ''' <summary>
    ''' Walks down one child per name, taking the first child with that name at each level; the ?.
    ''' operator makes a missing step give Nothing instead of throwing, e.g. Τιμή(λιανική,
    ''' counterpart, vatNumber) is Nothing for retail.
    ''' </summary>
    Private Shared Function Τιμή(e As XElement, ParamArray διαδρομή() As XName) As String
        For Each όνομα In διαδρομή
            e = e?.Element(όνομα)
        Next
        Return e?.Value
    End Function

    <Fact>
    Public Sub Στέλνει_κάθε_είδος_με_τους_φόρους_και_τους_χαρακτηρισμούς_του()
        ' Services: 20% withholding (8.4 code 3) and 3.6% stamp duty (8.6 code 3) of the combination.
        Dim υπηρεσίες = Στάλθηκε(Παραστατικό(ΣειράΥπηρεσιών, 31, Πελάτης, Date.Today, (Υπηρεσία, 1D, 200D)))
        Dim γραμμή = υπηρεσίες.Element(Inv + "invoiceDetails")
        ' Worked numbers for 200.00 net: VAT 24% is 48.00, withholding 20% is 40.00 and stamp duty
        ' 3.6% is 7.20, so gross is 200 + 48 - 40 + 7.20 = 215.20; "3" is the cash code set for
        ' Μετρητά, and the vatNumber is the customer's.
        Assert.Equal({"2.1", "094019245", "200.00", "48.00", "40.00", "3", "7.20", "3"},
                     {Τιμή(υπηρεσίες, Inv + "invoiceHeader", Inv + "invoiceType"), Τιμή(υπηρεσίες, Inv + "counterpart", Inv + "vatNumber"),
                      Τιμή(γραμμή, Inv + "netValue"), Τιμή(γραμμή, Inv + "vatAmount"), Τιμή(γραμμή, Inv + "withheldAmount"), Τιμή(γραμμή, Inv + "withheldPercentCategory"),
                      Τιμή(γραμμή, Inv + "stampDutyAmount"), Τιμή(γραμμή, Inv + "stampDutyPercentCategory")})
        Assert.Equal({"category1_3", "E3_561_001"}, {Τιμή(γραμμή, Inv + "incomeClassification", Icls + "classificationCategory"), Τιμή(γραμμή, Inv + "incomeClassification", Icls + "classificationType")})
        Dim σύνοψη = υπηρεσίες.Element(Inv + "invoiceSummary")
        Assert.Equal({"40.00", "7.20", "215.20", "3", "215.20"}, {Τιμή(σύνοψη, Inv + "totalWithheldAmount"), Τιμή(σύνοψη, Inv + "totalStampDutyAmount"), Τιμή(σύνοψη, Inv + "totalGrossValue"),
                      Τιμή(υπηρεσίες, Inv + "paymentMethods", Inv + "paymentMethodDetails", Inv + "type"), Τιμή(υπηρεσίες, Inv + "paymentMethods", Inv + "paymentMethodDetails", Inv + "amount")})

        ' Retail: no counterpart; a line exempt of VAT with its reason.
        Dim λιανική = Στάλθηκε(Παραστατικό(ΣειράΛιανικής, 32, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 5D), (ΕμπόρευμαΑπαλλαγής, 1D, 30D)))
        ' The retail series is mapped to kind 11.1 in Εταιρεία.
        Assert.Equal("11.1", Τιμή(λιανική, Inv + "invoiceHeader", Inv + "invoiceType"))
        Assert.Null(λιανική.Element(Inv + "counterpart"))
        Dim απαλλαγή = λιανική.Elements(Inv + "invoiceDetails").Last()
        ' Category 7 and exemption reason 14 come from the exempt VAT class set up in Εταιρεία,
        ' with 0% VAT.
        Assert.Equal({"7", "0.00", "14"}, {Τιμή(απαλλαγή, Inv + "vatCategory"), Τιμή(απαλλαγή, Inv + "vatAmount"), Τιμή(απαλλαγή, Inv + "vatExemptionCategory")})
        ' Both lines share the retail combination's type and category, so the summary must hold a
        ' single entry of 5 + 30 = 35.00.
        Assert.Equal({"E3_561_003 category1_1 35.00"}, λιανική.Element(Inv + "invoiceSummary").Elements(Inv + "incomeClassification").
                     Select(Function(c) Τιμή(c, Icls + "classificationType") & " " & Τιμή(c, Icls + "classificationCategory") & " " & Τιμή(c, Icls + "amount")))

        ' Expenses: the combination's category and type, and its second type (VAT) for the same amount.
        Dim έξοδα = Στάλθηκε(Παραστατικό(ΣειράΔαπανών, 33, Πελάτης, Date.Today, (Δαπάνη, 5D, 10D)))
        ' Five units at 10 give 50.00; the VAT_361 entry has no category, which leaves an empty
        ' middle and two spaces in its string.
        Assert.Equal({"E3_585_016 category2_4 50.00", "VAT_361  50.00"}, έξοδα.Element(Inv + "invoiceDetails").Elements(Inv + "expensesClassification").
                     Select(Function(c) Τιμή(c, Ecls + "classificationType") & " " & Τιμή(c, Ecls + "classificationCategory") & " " & Τιμή(c, Ecls + "amount")))
        Assert.Equal(2, έξοδα.Element(Inv + "invoiceSummary").Elements(Inv + "expensesClassification").Count())
    End Sub

    ''' <summary>
    ''' Calls the program's threaded send method through reflection on the main window's thread;
    ''' Invoke is given Nothing as its target, so the method must be Shared.
    ''' </summary>
    <Fact>
    Public Sub Στέλνει_με_παράλληλο_νήμα_και_δίνει_την_απάντηση()
        Dim τιμολόγιο = Παραστατικό(ΣειράΤιμολογίων, 34, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 10D))
        Dim στείλε = GetType(zenmetor.xf_main).Assembly.GetType("zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.εντολεςΔιαβιβασης").GetMethod("στειλεΠαραστατικο_μεΧρησηΠαραλληλουΝηματος")
        Dim κλήση = Πρόγραμμα.Κύρια.BeginInvoke(New Func(Of Object)(Function() στείλε.Invoke(Nothing, {τιμολόγιο})))
        ' A wait of 60 seconds fails the test here rather than leaving EndInvoke blocked for good.
        Assert.True(κλήση.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)))
        Dim απάντηση = DirectCast(Πρόγραμμα.Κύρια.EndInvoke(κλήση), zenmetor.ΑΑΔΕ.myDATA.ResponseClassesFromMyDATA.ResponseDoc)
        Assert.Equal("Success", απάντηση.response.statusCode)
        Assert.Equal("Success", CStr(Εκτέλεσε("SELECT StatusCode FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο)))
    End Sub

    <Fact>
    Public Sub Αποστολή_που_δεν_φτάνει_στην_υπηρεσία_δεν_γράφεται_ως_επιτυχής()
        ' A cancellation leaves the service's answer in the program's folder.
        Dim ακυρωμένο = Παραστατικό(ΣειράΤιμολογίων, 35, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 15D))
        Στάλθηκε(ακυρωμένο)
        Ουρά(ακυρωμένο, "ΑΑΔΕ_POST_InvoiceCancel")
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() CInt(Εκτέλεσε("SELECT COUNT(*) FROM AppDataJobs WHERE IDΠαραστατικό = @p0", ακυρωμένο)) = 0)

        ' The service cannot be reached: the document's log tells of no success, and the job waits.
        ΠρόγραμμαΣεΛειτουργία.Ρύθμιση("myDATAUrlTest", "http://127.0.0.1:1/")
        ΣτοΤέλος(Sub() ΠρόγραμμαΣεΛειτουργία.Ρύθμιση("myDATAUrlTest", ΠρόγραμμαΣεΛειτουργία.ΥπηρεσίαTest))
        ' With no service, a log row must still appear, but it must not be a success, and the job
        ' must stay in AppDataJobs so that it is sent once the address is restored.
        Dim τιμολόγιο = Παραστατικό(ΣειράΤιμολογίων, 36, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 25D))
        Ουρά(τιμολόγιο, "ΑΑΔΕ_POST_Invoice")
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο)) > 0)
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0 AND StatusCode = 'Success'", τιμολόγιο)))
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM AppDataJobs WHERE IDΠαραστατικό = @p0", τιμολόγιο)))

        ' Reached again, it is sent and keeps its MARK.
        ΠρόγραμμαΣεΛειτουργία.Ρύθμιση("myDATAUrlTest", ΠρόγραμμαΣεΛειτουργία.ΥπηρεσίαTest)
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0 AND StatusCode = 'Success' AND InvoiceMark <> ''", τιμολόγιο)) = 1)
    End Sub
End Class
