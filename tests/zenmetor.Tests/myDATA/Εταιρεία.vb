Imports System.Data.SqlClient

''' <summary>
''' The company of the myDATA tests in evteno2: its VAT number and myDATA users (those of the stand-in's Users.xml, test
''' service), and the mappings of its documents to AADE (series, accounting groups, VAT classes, combinations). Each test
''' puts its documents in and takes its rows out at the end; the company's parameters are put back as they were.
''' </summary>
<Collection("myDATA")>
Public MustInherit Class Εταιρεία
    Implements IDisposable

    ''' <summary>
    ''' The VAT numbers used as the company's and as the supplier's; Λήψεις puts them into the
    ''' invoice it posts as the supplier.
    ''' </summary>
    Protected Const ΑΦΜΕταιρείας As String = "800123450", ΑΦΜΠρομηθευτή As String = "800765439"
    Protected ReadOnly Πρόγραμμα As ΠρόγραμμαΣεΛειτουργία
    Protected ReadOnly Σύνδεση As String = ΠρόγραμμαΣεΛειτουργία.Σύνδεση
    ''' <summary>
    ''' Low 20 bits of a new Guid's hash code, so 0 to 1048575, padded to at least six digits, e.g.
    ''' "000042"; it is appended to codes and descriptions to tell this instance's rows from others.
    ''' </summary>
    Protected ReadOnly Αριθμός As String = (Guid.NewGuid().GetHashCode() And &HFFFFF).ToString("000000")
    ''' <summary>
    ''' Cleanup actions, run in reverse order by Dispose; each is registered right after what it
    ''' undoes is created.
    ''' </summary>
    Private ReadOnly Καθαρισμός As New List(Of Action)

    ' The mappings: groups, VAT, models, series of each AADE kind, items, the customer, cash.
    Protected ReadOnly Εμπορεύματα, Υπηρεσίες, Αγορές, Κανονικό, Πωλήσεις, Λιανική, ΈξοδαΜοντέλο As Guid
    Protected ReadOnly ΚλάσηΚανονική, ΚλάσηΑπαλλαγής As Guid
    Protected ReadOnly Εμπόρευμα, ΕμπόρευμαΑπαλλαγής, Υπηρεσία, Δαπάνη, Τεμάχια, Μετρητά, Πελάτης As Guid
    Protected ReadOnly ΣειράΤιμολογίων, ΣειράΥπηρεσιών, ΣειράΛιανικής, ΣειράΔαπανών As Guid

    ''' <summary>
    ''' Runs once for each test instance: it replaces the company's VAT number and AADE users with
    ''' saved restores, then creates all mappings as new rows that are deleted at the end.
    ''' </summary>
    Protected Sub New(πρόγραμμα As ΠρόγραμμαΣεΛειτουργία)
        Me.Πρόγραμμα = πρόγραμμα
        ' Only the first row's ΑΦΜ is kept, but the UPDATE sets every row, and the restore puts
        ' that one value back in every row; when the table is empty, Nothing is passed and written
        ' as NULL.
        Dim παλιός = Εκτέλεσε("SELECT TOP 1 ΑΦΜ FROM AppParams")
        Εκτέλεσε("UPDATE AppParams SET ΑΦΜ = @p0", ΑΦΜΕταιρείας)
        ΣτοΤέλος(Sub() Εκτέλεσε("UPDATE AppParams SET ΑΦΜ = @p0", παλιός))
        ' The whole table is copied first; the restore is registered after the insert's delete, so
        ' at the end it runs first, putting the old rows back with their ids before the test's row
        ' is deleted.
        Dim παλιές = Πίνακας("SELECT * FROM ΑΑΔΕ_ΓενικέςΠαράμετροι")
        Εκτέλεσε("DELETE FROM ΑΑΔΕ_ΓενικέςΠαράμετροι")
        Γραμμή("ΑΑΔΕ_ΓενικέςΠαράμετροι", "Χρήστης, Κωδικός, ΧρήστηςTest, ΚωδικόςTest, POSTTest, GETTest",
               "zenmetor", "zenmetor-key", "zenmetor-test", "zenmetor-test-key", True, True)
        ΣτοΤέλος(Sub()
                     For Each r As DataRow In παλιές.Rows
                         Εκτέλεσε("INSERT INTO ΑΑΔΕ_ΓενικέςΠαράμετροι (id, Χρήστης, Κωδικός, ΧρήστηςTest, ΚωδικόςTest, POSTTest, GETTest) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                                  r("id"), r("Χρήστης"), r("Κωδικός"), r("ΧρήστηςTest"), r("ΚωδικόςTest"), r("POSTTest"), r("GETTest"))
                     Next
                 End Sub)

        Εμπορεύματα = Γραμμή("ΕιδώνΛογιστικήΟμάδα", "Περιγραφή", "Εμπορεύματα " & Αριθμός)
        Υπηρεσίες = Γραμμή("ΕιδώνΛογιστικήΟμάδα", "Περιγραφή", "Υπηρεσίες " & Αριθμός)
        Αγορές = Γραμμή("ΕιδώνΛογιστικήΟμάδα", "Περιγραφή", "Αγορές " & Αριθμός)
        Κανονικό = Γραμμή("ΣυναλΚατΦΠΑ", "Περιγραφή", "Κανονικό " & Αριθμός)
        Πωλήσεις = Γραμμή("ΜοντέλοΣύνδεσηςΜεΛογιστική", "Περιγραφή", "Πωλήσεις " & Αριθμός)
        Λιανική = Γραμμή("ΜοντέλοΣύνδεσηςΜεΛογιστική", "Περιγραφή", "Λιανική " & Αριθμός)
        ΈξοδαΜοντέλο = Γραμμή("ΜοντέλοΣύνδεσηςΜεΛογιστική", "Περιγραφή", "Έξοδα " & Αριθμός)
        ΚλάσηΚανονική = Γραμμή("ΕίδηΚλάσηΦΠΑ", "Περιγραφή", "Κανονική " & Αριθμός)
        ΚλάσηΑπαλλαγής = Γραμμή("ΕίδηΚλάσηΦΠΑ", "Περιγραφή, ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", "Απαλλαγή " & Αριθμός, "14")
        Γραμμή("ΕίδηΚατΦΠΑ", "ΣυναλΚατΦΠΑ, ΕίδηΚλάσηΦΠΑ, Ποσοστό, ΑΑΔΕΚατηγορίαΦΠΑ", Κανονικό, ΚλάσηΚανονική, 24, "1")
        Γραμμή("ΕίδηΚατΦΠΑ", "ΣυναλΚατΦΠΑ, ΕίδηΚλάσηΦΠΑ, Ποσοστό, ΑΑΔΕΚατηγορίαΦΠΑ", Κανονικό, ΚλάσηΑπαλλαγής, 0, "7")
        Τεμάχια = Γραμμή("ΕίδηΜονΜέτρ", "Περιγραφή, ΑΑΔΕΕίδοςΠοσότητας", "Τεμ " & Αριθμός, "1")
        Μετρητά = Γραμμή("ΤρόποιΠληρωμής", "Περιγραφή, ΑΑΔΕκωδικόςΤρόπουΠληρωμής", "Μετρητά " & Αριθμός, "3")
        Εμπόρευμα = Γραμμή("Είδη", "Κωδικός, Περιγραφή, ΕιδώνΛογιστικήΟμάδαGUID, ΚλάσηΦΠΑGUID", "ΕΜ" & Αριθμός, "Εμπόρευμα", Εμπορεύματα, ΚλάσηΚανονική)
        ΕμπόρευμαΑπαλλαγής = Γραμμή("Είδη", "Κωδικός, Περιγραφή, ΕιδώνΛογιστικήΟμάδαGUID, ΚλάσηΦΠΑGUID", "ΕΑ" & Αριθμός, "Εξαγωγή", Εμπορεύματα, ΚλάσηΑπαλλαγής)
        Υπηρεσία = Γραμμή("Είδη", "Κωδικός, Περιγραφή, ΕιδώνΛογιστικήΟμάδαGUID, ΚλάσηΦΠΑGUID", "ΥΠ" & Αριθμός, "Συμβουλές", Υπηρεσίες, ΚλάσηΚανονική)
        Δαπάνη = Γραμμή("Είδη", "Κωδικός, Περιγραφή, ΕιδώνΛογιστικήΟμάδαGUID, ΚλάσηΦΠΑGUID", "ΔΑ" & Αριθμός, "Αναλώσιμα", Αγορές, ΚλάσηΚανονική)
        Πελάτης = Συναλλασσόμενος("Πελάτης " & Αριθμός, "094019245")

        ΣειράΤιμολογίων = Σειρά("ΤΔΑ", "1.1", Πωλήσεις)
        ΣειράΥπηρεσιών = Σειρά("ΤΠΥ", "2.1", Πωλήσεις)
        ΣειράΛιανικής = Σειρά("ΑΛΠ", "11.1", Λιανική)
        ΣειράΔαπανών = Σειρά("ΔΑΠ", "13.1", ΈξοδαΜοντέλο)
        Συνδυασμός(Εμπορεύματα, Πωλήσεις, "1.1", "category1_1", "E3_561_001")
        Συνδυασμός(Υπηρεσίες, Πωλήσεις, "2.1", "category1_3", "E3_561_001", κρατήσεις:="3", χαρτόσημο:="3")
        Συνδυασμός(Εμπορεύματα, Λιανική, "11.1", "category1_1", "E3_561_003")
        Συνδυασμός(Αγορές, ΈξοδαΜοντέλο, "13.1", "category2_4", "E3_585_016", τύπος2:="VAT_361")
    End Sub

    ''' <summary>A party (customer or supplier) with its VAT number.</summary>
    Protected Function Συναλλασσόμενος(επωνυμία As String, αφμ As String) As Guid
        ' The code joins the run number with the last three digits of the VAT number, e.g.
        ' "000042" and "094019245" give "Σ000042245".
        Return Γραμμή("Συναλλασσόμενοι", "Κωδικός, Επωνυμία, ΑΦΜ, Επάγγελμα", "Σ" & Αριθμός & Right(αφμ, 3), επωνυμία, αφμ, "Εμπόριο")
    End Function

    ''' <summary>A series of documents transmitted to myDATA as the AADE kind given ("" for none: a gap), or received ("Λήψη").</summary>
    Protected Function Σειρά(κωδικός As String, είδος As String, μοντέλο As Guid, Optional ενέργεια As String = "Διαβίβαση") As Guid
        ' Κωδικός and ΓΓΠΣΣειράΘεώρησης are both the code plus the run number, e.g. "ΤΔΑ000042";
        ' Παραστατικό reads Κωδικός back to write the document's text, e.g. "ΤΔΑ000042 41".
        Return Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή, ΓΓΠΣΣειράΘεώρησης, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΕνέργεια, ΜοντέλοΣύνδεσηςΓΛGUID",
                      κωδικός & Αριθμός, κωδικός & " " & Αριθμός, κωδικός & Αριθμός, είδος, ενέργεια, μοντέλο)
    End Function

    ''' <summary>A combination of accounting group × VAT category × model and its AADE characterisation and taxes.</summary>
    Protected Sub Συνδυασμός(ομάδα As Guid, μοντέλο As Guid, είδος As String, κατηγορία As String, τύπος As String,
                             Optional κρατήσεις As String = Nothing, Optional χαρτόσημο As String = Nothing, Optional τύπος2 As String = Nothing)
        Γραμμή("ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων", "ΕιδώνΛογιστικήΟμάδαGUID, ΚατηγορίαΦορολογίαςGUID, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, " &
               "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, ΑΑΔΕΚρατήσεις, ΑΑΔΕΧαρτόσημο, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2",
               ομάδα, Κανονικό, μοντέλο, είδος, κατηγορία, τύπος, κρατήσεις, χαρτόσημο, τύπος2)
    End Sub

    ''' <summary>
    ''' A document of the series with its lines (item, quantity, price): each line's VAT at its item's rate (24% or 0%),
    ''' the document's totals as the ERP keeps them. Its logs, characterisations and jobs go with it at the end.
    ''' </summary>
    Protected Function Παραστατικό(σειρά As Guid, αριθμός As Integer, συναλλασσόμενος As Object, ημερομηνία As Date,
                                   ParamArray γραμμές() As (είδος As Guid, ποσότητα As Decimal, τιμή As Decimal)) As Guid
        ' Lines are inserted before the header, and each line's VAT depends on its item's class:
        ' (Υπηρεσία, 1, 200) gives 48.00 VAT and 248.00 final value; any other class gives 0.
        ' Math.Round rounds midpoints to even.
        Dim id = Guid.NewGuid()
        Dim καθαρή = 0D, φπα = 0D
        ' Line order is stored from 1 in Σειρά.
        For i = 0 To γραμμές.Length - 1
            Dim γ = γραμμές(i)
            Dim κλάση = CType(Εκτέλεσε("SELECT ΚλάσηΦΠΑGUID FROM Είδη WHERE id = @p0", γ.είδος), Guid)
            Dim αξία = γ.ποσότητα * γ.τιμή
            Dim αξίαΦΠΑ = If(κλάση = ΚλάσηΚανονική, Math.Round(αξία * 0.24D, 2), 0D)
            Γραμμή("ΚινήσειςΕιδών", "ΠαραστατικόGUID, ΕίδουςGUID, Ποσότητα, Τιμή, Αξία, ΑξίαΦΠΑ, ΤελικήΑξία, ΚατηγορίαΦΠΑΕιδώνGUID, ΕίδηΚλάσηΦΠΑ, ΜονάδαΜέτρησηςGUID, Σειρά",
                   id, γ.είδος, γ.ποσότητα, γ.τιμή, αξία, αξίαΦΠΑ, αξία + αξίαΦΠΑ, Κανονικό, κλάση, Τεμάχια, i + 1)
            καθαρή += αξία : φπα += αξίαΦΠΑ
        Next
        Εκτέλεσε("INSERT INTO Παραστατικά (id, Αριθμός, Παραστατικό, ΗμερομηνίαΠαραστατικού, ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID, ΚατηγορίαΦΠΑGUID, " &
                 "ΤρόποςΠληρωμήςGUID, ΚαθαρήΑξία, ΑξίαΦΠΑ, Πληρωτέο, ΑξίαΚίνησηςΕιδών, ΕίναιΑκυρωμένο, Αιτιολογία) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, 0, @p12)",
                 id, αριθμός, CStr(Εκτέλεσε("SELECT Κωδικός FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", σειρά)) & " " & αριθμός, ημερομηνία, σειρά,
                 συναλλασσόμενος, Κανονικό, Μετρητά, καθαρή, φπα, καθαρή + φπα, καθαρή + φπα, "Δοκιμή " & Αριθμός)
        ' These rows are written by the program, not by the test, so they are registered for
        ' deletion by the document's id.
        For Each όνομα In {"ΚινήσειςΕιδών", "ΑΑΔΕ_SendInvoicesLogs", "ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί", "ΑΑΔΕ_RequestedDocs"}
            ΣβήσεΣτοΤέλος(όνομα, "ΠαραστατικόGUID", id)
        Next
        ΣβήσεΣτοΤέλος("AppDataJobs", "IDΠαραστατικό", id)
        ΣβήσεΣτοΤέλος("Παραστατικά", "id", id)
        ' Tests use the id to queue jobs and query the logs.
        Return id
    End Function

    ''' <summary>Runs one statement with parameters @p0, @p1, ... and returns its first value.</summary>
    Protected Function Εκτέλεσε(sql As String, ParamArray τιμές() As Object) As Object
        ' Opens a new connection for each call; values bind by position to @p0, @p1 and so on,
        ' Nothing is sent as NULL, and ExecuteScalar gives the first column of the first row:
        ' Nothing when no row comes back, DBNull when the value is NULL, which is what the tests'
        ' IsDBNull checks rely on.
        Using cn As New SqlConnection(Σύνδεση), cmd As New SqlCommand(sql, cn)
            For i As Integer = 0 To τιμές.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(τιμές(i), DBNull.Value))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Queues a command (KindOfJob) for the document, as the ERP does.</summary>
    Protected Sub Ουρά(έγγραφο As Guid, εντολή As String)
        Εκτέλεσε("INSERT INTO AppDataJobs (id, ΟνομαMaster, IDRowOfMaster, DateTimeIs, IDΠαραστατικό, PCName, KindOfJob) " &
                 "VALUES (newid(), 'Παραστατικά', @p0, getdate(), @p0, 'ERP', @p1)", έγγραφο, εντολή)
    End Sub

    Protected Function Πίνακας(sql As String, ParamArray τιμές() As Object) As DataTable
        ' Same binding as Εκτέλεσε, but all rows and columns are returned.
        Using cn As New SqlConnection(Σύνδεση), cmd As New SqlCommand(sql, cn), da As New SqlDataAdapter(cmd)
            For i As Integer = 0 To τιμές.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(τιμές(i), DBNull.Value))
            Next
            Dim dt As New DataTable
            da.Fill(dt)
            Return dt
        End Using
    End Function

    ''' <summary>Inserts a row (values as @p0...) and deletes it by id when the test ends.</summary>
    Protected Function Γραμμή(πίνακας As String, στήλες As String, ParamArray τιμές() As Object) As Guid
        ' The new id becomes @p0 and the given values @p1 onward, so στήλες must list the columns
        ' in the order of τιμές, e.g. "Περιγραφή, ΑΑΔΕΕίδοςΠοσότητας" with two values gives VALUES
        ' (@p0, @p1, @p2).
        Dim id As Guid = Guid.NewGuid()
        Dim όλες As New List(Of Object) From {id}
        όλες.AddRange(τιμές)
        Dim θέσεις As String = String.Join(", ", Enumerable.Range(0, όλες.Count).Select(Function(i) "@p" & i))
        Εκτέλεσε(String.Format("INSERT INTO {0} (id, {1}) VALUES ({2})", πίνακας, στήλες, θέσεις), όλες.ToArray())
        ΣβήσεΣτοΤέλος(πίνακας, "id", id)
        Return id
    End Function

    ''' <summary>
    ''' Deletes every row whose column equals the value, not just one.
    ''' </summary>
    Protected Sub ΣβήσεΣτοΤέλος(πίνακας As String, στήλη As String, τιμή As Object)
        Καθαρισμός.Add(Sub() Εκτέλεσε(String.Format("DELETE FROM {0} WHERE {1} = @p0", πίνακας, στήλη), τιμή))
    End Sub

    Protected Sub ΣτοΤέλος(ενέργεια As Action)
        Καθαρισμός.Add(ενέργεια)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Enumerable.Reverse leaves the list unchanged, and the last action registered runs first.
        For Each ενέργεια In Enumerable.Reverse(Καθαρισμός)
            ενέργεια()
        Next
    End Sub
End Class
