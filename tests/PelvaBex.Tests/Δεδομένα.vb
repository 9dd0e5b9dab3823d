''' <summary>The rows a document needs: VAT rates, a party category, document types, parties and items.</summary>
Partial Public MustInherit Class Βάση

    ''' <summary>
    ''' Builds the rows the tests need through Γραμμή, so each row is deleted when its test ends.
    ''' The VAT category, VAT class, party category and unit are created on first use and cached in
    ''' these fields, so one test's parties, items and documents share them. Document types register
    ''' clean-up of their documents and lines. Documents are inserted with SQL that takes its
    ''' coefficients from the type's effect row. Application parameters are changed for the test and
    ''' restored afterwards. κλάσηΦΠΑ has no check of its own; it is set together with τοΦΠΑ.
    ''' </summary>
    Private τοΦΠΑ, κλάσηΦΠΑ, ηΚατηγορία, μονάδα As Guid

    ''' <summary>The parties' VAT category; items of the test's VAT class are charged 24% in it.</summary>
    Protected ReadOnly Property ΚατηγορίαΦΠΑ As Guid
        Get
            ' The three rows are created together, and the rate row of 24% ties the category to
            ' the class.
            If τοΦΠΑ = Guid.Empty Then
                τοΦΠΑ = Γραμμή("ΣυναλΚατΦΠΑ", "Περιγραφή", "Κανονικό " & Αριθμός)
                κλάσηΦΠΑ = Γραμμή("ΕίδηΚλάσηΦΠΑ", "Περιγραφή", "Κανονικός " & Αριθμός)
                Γραμμή("ΕίδηΚατΦΠΑ", "ΣυναλΚατΦΠΑ, ΕίδηΚλάσηΦΠΑ, Ποσοστό", τοΦΠΑ, κλάσηΦΠΑ, 24)
            End If
            Return τοΦΠΑ
        End Get
    End Property

    Protected ReadOnly Property ΚατηγορίαΣυναλλασσομένων As Guid
        Get
            ' Created once for each test and shared by every type and party of that test.
            If ηΚατηγορία = Guid.Empty Then ηΚατηγορία = Γραμμή("ΣυναλΚατηγορίες", "Περιγραφή", "Πελάτες " & Αριθμός)
            Return ηΚατηγορία
        End Get
    End Property

    ''' <summary>Sets a column of the application's parameters while the test runs.</summary>
    Protected Sub ΠαράμετροςΕφαρμογής(στήλη As String, τιμή As Object)
        ' Keeps each AppParams row's old value with its id, so that every row gets its own value
        ' back at the end.
        Dim παλιές As New List(Of Object())
        ' The column name is formatted into the SQL text rather than passed as a parameter.
        Using cn As New System.Data.SqlClient.SqlConnection(Σύνδεση), cmd As New System.Data.SqlClient.SqlCommand(String.Format("SELECT id, {0} FROM AppParams", στήλη), cn)
            cn.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    παλιές.Add({r(0), r(1)})
                End While
            End Using
        End Using
        Εκτέλεσε(String.Format("UPDATE AppParams SET {0} = @p0", στήλη), τιμή)
        ΣτοΤέλος(Sub() παλιές.ForEach(Sub(π) Εκτέλεσε(String.Format("UPDATE AppParams SET {0} = @p1 WHERE id = @p0", στήλη), π(0), π(1))))
    End Sub

    ''' <summary>Values, prices and percentages with two decimals, quantities with three.</summary>
    Protected Sub Δεκαδικά()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΑξιών", 2)
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΤιμών", 2)
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοστών", 2)
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 3)
    End Sub

    ''' <summary>
    ''' A document type of the group (its description starts with the group's code, e.g. "30.01"), numbered
    ''' by its own counter, that moves stock and the party's balance by the coefficients given.
    ''' </summary>
    Protected Function ΤύποςΠαραστατικού(ομάδα As String, κωδικός As String, ποσότητα As Integer, χρέωση As Integer, πίστωση As Integer,
                                        Optional id As Guid = Nothing) As Guid
        ' Each type gets its own group, counter and effect row. Names end in Αριθμός so they do
        ' not collide with other tests' rows.
        Dim ομάδαGUID = Γραμμή("ΠαραστατικάΟμάδα", "Περιγραφή", ομάδα & " " & Αριθμός)
        ' The counter starts at 0.
        Dim αριθμητής = Γραμμή("Αριθμητές", "Κωδικός, Αριθμός", κωδικός, 0)
        ' The coefficients, for example: sales (-1, 1, 0) lower stock and debit the party;
        ' purchases (1, 0, 1) raise stock and credit the party.
        Dim επίδραση = Γραμμή("ΠαραστατικάΠαράμετροιΕπιρεάζουν", "Ποσότητα, ΣυναλλασΧρέωση, ΣυναλλασΠίστωση", ποσότητα, χρέωση, πίστωση)
        ' The type is numbered automatically, active, not printed, and limited to the test's party
        ' category.
        Dim τύπος = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή, ΑυτόματηΑρίθμηση, ΚωδικόςΑριθμητήGUID, Ανενεργό, ΟμάδαΠαραστατικώνGUID, ΕπιρεάζειGUID, Εκτύπωση, ΚατηγορίαΣυναλλασσομένων",
                           κωδικός, κωδικός & " " & Αριθμός, True, αριθμητής, False, ομάδαGUID, επίδραση, False, ΚατηγορίαΣυναλλασσομένων)
        ' The row already stored under the key is deleted and the new row takes its id. Γραμμή's
        ' clean-up by the old id then finds nothing, so the extra ΣβήσεΣτοΤέλος removes the row
        ' under its new key.
        If id <> Guid.Empty Then
            ' A type the code knows by its key.
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", id)
            Εκτέλεσε("UPDATE ΠαραστατικάΠαράμετροι SET id = @p1 WHERE id = @p0", τύπος, id)
            ΣβήσεΣτοΤέλος("ΠαραστατικάΠαράμετροι", "id", id)
            τύπος = id
        End If
        ' The documents of the type and their lines go when the test ends.
        ΣβήσεΣτοΤέλος("Παραστατικά", "ΚωδικόςΠαραστατικούGUID", τύπος)
        ΣτοΤέλος(Sub() Εκτέλεσε("DELETE FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID IN (SELECT id FROM Παραστατικά WHERE ΚωδικόςΠαραστατικούGUID = @p0)", τύπος))
        ΣτοΤέλος(Sub() Εκτέλεσε("DELETE FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID IN (SELECT id FROM Παραστατικά WHERE ΚωδικόςΠαραστατικούGUID = @p0)", τύπος))
        ' Clean-ups run in reverse order of registration. Money movements and item lines therefore
        ' go first, then documents, then the type, effect row, counter and group.
        Return τύπος
    End Function

    ''' <summary>A stored document of the type with one line of the item (price 10, 24% VAT), numbered and not printed.</summary>
    Protected Function ΠαραστατικόΜε(τύπος As Guid, αριθμός As Integer, πελάτης As Guid, είδος As Guid, ποσότητα As Decimal, Optional τρόποςΠληρωμής As Object = Nothing) As Guid
        ' The type's code prefixes the document's number, as in "ΤΠ" with 5 giving "ΤΠ000005".
        Dim κωδικός = CStr(Εκτέλεσε("SELECT Κωδικός FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", τύπος))
        ' The insert selects from this effect row, so an unknown effect id inserts nothing.
        Dim επίδραση = Εκτέλεσε("SELECT ΕπιρεάζειGUID FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", τύπος)
        ' For quantity 2: net value 20, VAT 4.8, payable 24.8. Every date is today. The document
        ' is numbered, not printed, not locked, not pending and not cancelled. The line's debit
        ' coefficient is the positive quantity coefficient and its credit is the negated negative
        ' one: sales (-1) give 0 and 1, purchases give 1 and 0.
        Dim παραστατικό = Guid.NewGuid()
        Εκτέλεσε("INSERT INTO Παραστατικά (id, Αριθμός, Παραστατικό, ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΠαραστατικού, ΗμερομηνίαΕναρξηςΑποστολής, ΩραΑποστολής, " &
                 "Αριθμημένο, Εκτυπωμένο, Κλειδωμένο, ΣεΕκκρεμότητα, ΕίναιΑκυρωμένο, ΚατηγορίαΦΠΑGUID, ΤρόποςΠληρωμήςGUID, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, " &
                 "ΚαθαρήΑξία, ΑξίαΦΠΑ, Πληρωτέο, ΑξίαΚίνησηςΕιδών) " &
                 "SELECT @p0, @p1, @p2, @p3, @p4, @p5, @p5, @p5, 1, 0, 0, 0, 0, @p6, @p7, ISNULL(ΣυναλλασΧρέωση, 0), ISNULL(ΣυναλλασΠίστωση, 0), @p8, @p9, @p10, @p10 " &
                 "FROM ΠαραστατικάΠαράμετροιΕπιρεάζουν WHERE id = @p11",
                 παραστατικό, αριθμός, κωδικός & αριθμός.ToString("000000"), τύπος, πελάτης, Date.Today, ΚατηγορίαΦΠΑ, τρόποςΠληρωμής,
                 ποσότητα * 10D, ποσότητα * 2.4D, ποσότητα * 12.4D, επίδραση)
        Εκτέλεσε("INSERT INTO ΚινήσειςΕιδών (id, ΠαραστατικόGUID, ΕίδουςGUID, ΚωδικόςΕίδους, ΠεριγραφήΕίδους, Ποσότητα, Τιμή, Αξία, ΑξίαΦΠΑ, ΤελικήΑξία, " &
                 "ΚατηγορίαΦΠΑΕιδώνGUID, ΕίδηΚλάσηΦΠΑ, Σειρά, ΑναλογίαΜονΜέτρησης, ΣυντΧρεώσηςΠοσότητας, ΣυντΠίστωσηςΠοσότητας) " &
                 "SELECT @p0, @p1, Είδη.id, Είδη.Κωδικός, Είδη.Περιγραφή, @p2, 10, @p3, @p4, @p5, @p6, Είδη.ΚλάσηΦΠΑGUID, 1, 1, " &
                 "CASE WHEN Επ.Ποσότητα > 0 THEN Επ.Ποσότητα ELSE 0 END, CASE WHEN Επ.Ποσότητα < 0 THEN -Επ.Ποσότητα ELSE 0 END " &
                 "FROM Είδη CROSS JOIN ΠαραστατικάΠαράμετροιΕπιρεάζουν AS Επ WHERE Είδη.id = @p7 AND Επ.id = @p8",
                 Guid.NewGuid(), παραστατικό, ποσότητα, ποσότητα * 10D, ποσότητα * 2.4D, ποσότητα * 12.4D, ΚατηγορίαΦΠΑ, είδος, επίδραση)
        Return παραστατικό
    End Function

    ''' <summary>
    ''' The party gets the test's party category and VAT category, and its search column comes from
    ''' φίλτρο._SearchAny_new of the name.
    ''' </summary>
    Protected Function ΣυναλλασσόμενοςΜε(επωνυμία As String) As Guid
        Using φίλτρο As New FensaRo.Φίλτρο(Σύνδεση)
            Return Γραμμή("Συναλλασσόμενοι", "Επωνυμία, ΕπωνυμίαSearchAny, ΚατηγορίαGUID, ΚατηγορίαΦΠΑGUID, Διεύθυνση, Πόλη",
                          επωνυμία, φίλτρο._SearchAny_new(επωνυμία), ΚατηγορίαΣυναλλασσομένων, ΚατηγορίαΦΠΑ, "Οδός 5", "Πάτρα")
        End Using
    End Function

    ''' <summary>An item of the test's VAT class, counted in pieces.</summary>
    Protected Function ΕίδοςΜε(κωδικός As String, περιγραφή As String, τιμήΧονδρικής As Decimal) As Guid
        ' Read for its effect: it creates κλάσηΦΠΑ, which the item row uses.
        Dim κατηγορία = ΚατηγορίαΦΠΑ
        ' Pieces, created once for each test.
        If μονάδα = Guid.Empty Then μονάδα = Γραμμή("ΕίδηΜονΜέτρ", "Περιγραφή", "Τεμ")
        Using φίλτρο As New FensaRo.Φίλτρο(Σύνδεση)
            ' The retail price is wholesale times 1.24, so 10 becomes 12.40.
            Dim είδος = Γραμμή("Είδη", "Κωδικός, Περιγραφή, ΚωδικόςSearchAny, ΠεριγραφήSearchAny, ΤιμήΠώλησηςΧ, ΤιμήΠώλησηςΛ, ΚλάσηΦΠΑGUID, ΜονάδαΜέτρησηςGUID, Ανενεργό",
                               κωδικός, περιγραφή, φίλτρο._SearchAny_new(κωδικός), φίλτρο._SearchAny_new(περιγραφή), τιμήΧονδρικής, τιμήΧονδρικής * 1.24D, κλάσηΦΠΑ, μονάδα, False)
            Γραμμή("ΕίδηΕναλλΜΜ", "idΕίδους, idΜονάδας, ΠεριγραφήΜΜ, ΑναλογίαΜεΒασική, Βασική", είδος, μονάδα, "Τεμ", 1, True)
            ' The item also gets its unit as the base alternative unit, with ratio 1.
            Return είδος
        End Using
    End Function

End Class
