Imports ObdeLix
Imports Xunit

''' <summary>
''' Checks that SynalClass loads a party by id, writes changed fields back, and adds a new party,
''' with each change read back from the database over a separate connection.
''' </summary>
Public Class ΕγγραφήΣυναλλασσομένου
    Inherits Βάση

    <Fact>
    Public Sub ΔιαβάζεταιΑποθηκεύεταιΚαιΠροστίθεται()
        ' Γραμμή puts the generated id first, so the five values fill the five named columns;
        ' ΚατηγορίαGUID is left out and stays null.
        Dim id As Guid = Γραμμή("Συναλλασσόμενοι", "Κωδικός, Επωνυμία, ΑΦΜ, ΟριοΠίστωσης, Ανενεργός", "ΕΓ" & Αριθμός, "Πριν", "800123450", 1500D, False)

        Using εγγραφή As New SynalClass(Σύνδεση, id)
            Assert.Equal("", εγγραφή.ΛαθοςΣτοΦορτωμαDataset)
            Assert.Equal(1, εγγραφή.ΠληθοςΕγγραφων())
            Assert.Equal("ΕΓ" & Αριθμός, εγγραφή.Κωδικός)
            Assert.Equal("800123450", εγγραφή.ΑΦΜ)
            Assert.Equal(1500D, εγγραφή.ΟριοΠίστωσης)
            ' The category column was left null on insert, so the record is expected to give
            ' Guid.Empty for it.
            Assert.Equal(Guid.Empty, εγγραφή.ΚατηγορίαGUID)
            εγγραφή.Επωνυμία = "Μετά"
            εγγραφή.Ανενεργός = True
            Assert.True(εγγραφή.Αποθηκευση())
        End Using
        Assert.Equal("Μετά", Εκτέλεσε("SELECT Επωνυμία FROM Συναλλασσόμενοι WHERE id = @p0", id))
        Assert.True(CBool(Εκτέλεσε("SELECT Ανενεργός FROM Συναλλασσόμενοι WHERE id = @p0", id)))

        ' A new party through the same record: no row yet, then one.
        Dim νέο As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Συναλλασσόμενοι", "id", νέο)
        ' The id was queued for deletion before the record was made, so a failed assertion still
        ' leaves no new row behind.
        Using εγγραφή As New SynalClass(Σύνδεση, νέο)
            Assert.Equal(0, εγγραφή.ΠληθοςΕγγραφων())
            εγγραφή.ΝεαΕγγραφηΕναρξη()
            εγγραφή.id = νέο
            εγγραφή.Κωδικός = "ΝΕ" & Αριθμός
            Assert.True(εγγραφή.ΝεαΕγγραφηΤελος())
            Assert.True(εγγραφή.Αποθηκευση())
        End Using
        Assert.Equal("ΝΕ" & Αριθμός, Εκτέλεσε("SELECT Κωδικός FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
    End Sub

End Class

''' <summary>
''' Checks SynalClassUtils against parties inserted with codes carrying this test's own number, so
''' rows of other tests do not change the results.
''' </summary>
Public Class ΒοηθητικάΣυναλλασσομένων
    Inherits Βάση

    <Fact>
    Public Sub ΚωδικόςΜεΕρωτηματικόΓίνεταιΟΕπόμενοςΤουΠροθέματος()
        ΜήκοςΚωδικών(8)
        ' Αριθμός has eight digits, so Substring(5) keeps its last three: with 12345678 the prefix
        ' is Π678, and the codes below are Π6780041, Π6780007 and the nine-character Π67800411.
        Dim πρόθεμα As String = "Π" & Αριθμός.Substring(5)
        Συναλλασσόμενος(πρόθεμα & "0041", "Α")
        Συναλλασσόμενος(πρόθεμα & "0007", "Β")
        Συναλλασσόμενος(πρόθεμα & "00411", "Γ")

        Using βοηθητικά As New SynalClassUtils(Σύνδεση)
            ' With code length 8, the nine-character code is expected not to count, so the highest
            ' eight-character code 0041 plus one, padded to four digits, gives prefix & "0042".
            Assert.Equal(πρόθεμα & "0042", βοηθητικά.ΠροτασηΚωδικου(πρόθεμα & "?"))
            ' A code without a question mark is expected back as given.
            Assert.Equal(πρόθεμα & "5", βοηθητικά.ΠροτασηΚωδικου(πρόθεμα & "5"))
        End Using
    End Sub

    <Fact>
    Public Sub ΚωδικόςΆλλουΣυναλλασσομένου()
        Dim α As Guid = Συναλλασσόμενος("ΔΠ" & Αριθμός, "Α")

        Using βοηθητικά As New SynalClassUtils(Σύνδεση)
            ' The default member takes a code and an id and is expected to be True when the code
            ' belongs to a party with another id; the party's own id and an unused code both give
            ' False.
            Assert.True(βοηθητικά("ΔΠ" & Αριθμός, Guid.NewGuid()))
            Assert.False(βοηθητικά("ΔΠ" & Αριθμός, α))
            Assert.False(βοηθητικά("ΔΧ" & Αριθμός, Guid.NewGuid()))
        End Using
    End Sub

    ''' <summary>A document of the party with the value of its items or money and its debit/credit coefficients.</summary>
    Protected Function Παραστατικό(συναλλασσόμενος As Guid, ημέρα As Date, είδη As Decimal, χρήματα As Decimal, χρέωση As Integer, πίστωση As Integer,
                                   Optional ακυρωμένο As Boolean = False) As Guid
        ' The document row is deleted after the test like every Γραμμή row; a cancelled one is
        ' marked through ΕίναιΑκυρωμένο.
        Return Γραμμή("Παραστατικά", "ΣυναλλασσόμενοςGUID, ΗμερομηνίαΠαραστατικού, ΑξίαΚίνησηςΕιδών, ΑξίαΚίνησηςΧρηματ, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΕίναιΑκυρωμένο",
                      συναλλασσόμενος, ημέρα, είδη, χρήματα, χρέωση, πίστωση, ακυρωμένο)
    End Function

    <Fact>
    Public Sub ΥπόλοιποΚαιΥπόλοιποΣεΗμερομηνία()
        Dim πελάτης As Guid = Συναλλασσόμενος("ΥΠ" & Αριθμός, "Υπόλοιπα")
        Παραστατικό(πελάτης, New Date(2020, 1, 10), 100D, 0D, 1, 0)
        Παραστατικό(πελάτης, New Date(2020, 2, 1), 500D, 0D, 1, 0, True)
        Παραστατικό(πελάτης, New Date(2020, 3, 1), 0D, 30D, 0, 1)
        Παραστατικό(πελάτης, New Date(2020, 5, 1), 20D, 0D, 1, 0)

        Using βοηθητικά As New SynalClassUtils(Σύνδεση)
            ' The debits 100 and 20 minus the credit 30 give 90, with the cancelled 500 left out;
            ' up to the April cutoff only 100 − 30 = 70 counts, and a party with no documents has
            ' 0.
            Assert.Equal(90D, βοηθητικά.Υπολοιπο(πελάτης))
            Assert.Equal(70D, βοηθητικά.ΥπολοιποΣεΗμερομηνία(πελάτης, New Date(2020, 4, 1)))
            Assert.Equal(0D, βοηθητικά.Υπολοιπο(Guid.NewGuid()))
        End Using
    End Sub

    <Fact>
    Public Sub ΚατηγορίαΣυναλλασσομένουΓιαΠαραστατικό()
        Dim κατηγορία As Guid = Γραμμή("ΣυναλΚατηγορίες", "Περιγραφή", "Συνεργάτες " & Αριθμός)
        ' The document type points at the new category through ΚατηγορίαΣυναλλασσομένων, which the
        ' last assertion looks up by the type's id.
        Dim τύπος As Guid = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή, ΚατηγορίαΣυναλλασσομένων", "ΣΥ", "Συνεργασία", κατηγορία)

        Using βοηθητικά As New SynalClassUtils(Σύνδεση)
            ' With no document type, the account codes 30101 and 401 are expected to give the
            ' names Πελάτες and Προμηθευτές, and 999 an empty string.
            Assert.Equal("Πελάτες", βοηθητικά.φερεΚατηγοριαΣυναλλασσομενου("30101", Guid.Empty))
            Assert.Equal("Προμηθευτές", βοηθητικά.φερεΚατηγοριαΣυναλλασσομενου("401", Guid.Empty))
            Assert.Equal("", βοηθητικά.φερεΚατηγοριαΣυναλλασσομενου("999", Guid.Empty))
            ' The document type's own category of parties comes first.
            Assert.Equal("Συνεργάτες " & Αριθμός, βοηθητικά.φερεΚατηγοριαΣυναλλασσομενου("301", τύπος))
        End Using
    End Sub

    <Fact>
    Public Sub ΕπιλογήΣυναλλασσομένουΑπόΤονΚατάλογο()
        Dim όνομα As String = "Πελάτες " & Αριθμός
        Dim κατηγορία As Guid = Γραμμή("ΣυναλΚατηγορίες", "Περιγραφή", όνομα)
        ' Three parties share the category and two of those have Επιλογή in the name; the fourth
        ' has the word but no category, so a search within the category must leave it out.
        Dim α As Guid = Συναλλασσόμενος("ΕΠ" & Αριθμός & "1", "Αλφα Επιλογή " & Αριθμός, κατηγορία)
        Dim β As Guid = Συναλλασσόμενος("ΕΠ" & Αριθμός & "2", "Βητα Επιλογή " & Αριθμός, κατηγορία)
        Συναλλασσόμενος("ΕΠ" & Αριθμός & "3", "Γαμμα Άλλος " & Αριθμός, κατηγορία)
        Συναλλασσόμενος("ΕΠ" & Αριθμός & "4", "Δελτα Επιλογή " & Αριθμός)

        Using βοηθητικά As New SynalClassUtils(Σύνδεση)
            ' By name within a category, as 003 and 007 search: two rows; the user moves to the second and presses Enter.
            Dim γραμμές As Integer = 0
            ΌτανΑνοίξει(Function(φ) TypeOf φ Is FensaRo.f_GridViewDialog,
                        Sub(φ)
                            Dim διάλογος = DirectCast(φ, FensaRo.f_GridViewDialog)
                            γραμμές = διάλογος.GridView1.RowCount
                            διάλογος.GridView1.FocusedRowHandle = 1
                            Πάτα(διάλογος, Keys.Enter)
                        End Sub)
            ' The handler is set up before this call because the call returns only after the
            ' dialog closes; the lowercase, unaccented search text still finds names stored in
            ' search form, and the second row is expected to be Βητα's.
            Assert.Equal(β, βοηθητικά.ΦερεΣυναλλασσομενοGUID("*επιλογη " & Αριθμός, όνομα))
            Assert.Equal(2, γραμμές)
            ' By code within the category's id: the only match is taken at once.
            Assert.Equal(α, βοηθητικά.ΦερεΣυναλλασσομενοGUID_ΑπόΚωδικό("ΕΠ" & Αριθμός & "1", κατηγορία))
            ' By name, and Esc: nothing chosen.
            ΌτανΑνοίξει(Function(φ) TypeOf φ Is FensaRo.f_GridViewDialog, Sub(φ) Πάτα(φ, Keys.Escape))
            ' Escape closes the dialog without a choice, so the result is Guid.Empty.
            Assert.Equal(Guid.Empty, βοηθητικά.ΦερεΣυναλλασσομενοGUID_ΑπόΕπωνυμία("*Επιλογή " & Αριθμός, κατηγορία))
        End Using
    End Sub

    <Fact>
    Public Sub ΑναζήτησηΑΦΜΣτοΜητρώο()
        ΥπηρεσίαΓΓΠΣ()

        ' ΥπηρεσίαΓΓΠΣ above has already pointed the program's setting at the registry service
        ' before this lookup runs.
        Using βοηθητικά As New SynalClassUtils(Σύνδεση, True)
            Dim εγγραφή As DataSet = βοηθητικά.ΓΓΠΣσεDataset("800123450")
            Assert.Equal("ΔΟΚΙΜΑΣΤΙΚΗ ΕΜΠΟΡΙΚΗ ΑΝΩΝΥΜΗ ΕΤΑΙΡΕΙΑ", εγγραφή.Tables("RgWsPublicBasicRt_out").Rows(0)("onomasia"))
            Assert.Equal("Δ΄ ΑΘΗΝΩΝ", εγγραφή.Tables("RgWsPublicBasicRt_out").Rows(0)("doyDescr"))
            Assert.Equal(2, εγγραφή.Tables("RgWsPublicFirmActRtUser").Rows.Count)
            Dim άγνωστος As DataSet = βοηθητικά.ΓΓΠΣσεDataset("800000000")
            ' An ΑΦΜ the registry does not know comes back as an error row in pErrorRec_out, not
            ' as an exception.
            Assert.Equal("RG_WS_PUBLIC_EPIT_NF", άγνωστος.Tables("pErrorRec_out").Rows(0)("errorCode"))
        End Using
    End Sub

End Class
