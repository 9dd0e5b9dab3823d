Imports QuameFen

''' <summary>
''' Tests of the record classes against the database, each working through one record's load, new,
''' save and delete calls and then checking the stored row with Εκτέλεσε.
''' </summary>
Public Class Εγγραφές
    Inherits Βάση

    ''' <summary>A cheque through its record: created, found again by a condition, changed, and deleted.</summary>
    <Fact>
    Public Sub ΑξιόγραφοΝέοΑλλαγήΚαιΔιαγραφή()
        Dim τράπεζα As Guid = Γραμμή("Τράπεζες", "Περιγραφή", "Τράπεζα " & Αριθμός)
        ' The id is made here so its cleanup can be registered before the record exists; the
        ' delete then runs even when the save fails.
        Dim id As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Χρήματα", "id", id)

        Using επιταγή As New xrhmataClass(Σύνδεση, id)
            ' Loaded by an id that is not yet stored, the record is expected to hold no rows.
            Assert.Equal(0, επιταγή.ΠληθοςΕγγραφων())
            επιταγή.ΝεαΕγγραφηΕναρξη()
            επιταγή.id = id
            επιταγή.Αριθμός = "ΕΠ" & Αριθμός
            επιταγή.ΤράπεζαςGUID = τράπεζα
            επιταγή.ΗμερομηνίαΛήξης = New Date(2031, 5, 20)
            επιταγή.Αξία = 320.5D
            επιταγή.ΣτοιχείαΕκδότη = "Γεωργίου Ε.Π.Ε."
            επιταγή.ΤίποταΕίσπραξηΠληρωμή = 1
            Assert.True(επιταγή.ΝεαΕγγραφηΤελος())
            Assert.True(επιταγή.Αποθηκευση())
        End Using

        ' The second load goes by a condition on the number, so it finds the row only if the save
        ' stored the values given.
        Using επιταγή As New xrhmataClass(Σύνδεση, String.Format("Αριθμός = 'ΕΠ{0}'", Αριθμός))
            Assert.Equal(id, επιταγή.id)
            Assert.Equal(τράπεζα, επιταγή.ΤράπεζαςGUID)
            Assert.Equal(New Date(2031, 5, 20), επιταγή.ΗμερομηνίαΛήξης)
            Assert.Equal(320.5D, επιταγή.Αξία)
            Assert.Equal("Γεωργίου Ε.Π.Ε.", επιταγή.ΣτοιχείαΕκδότη)
            ' Nothing set this flag above, so the stored default is expected to read False.
            Assert.False(επιταγή.Εξοφλημένο)
            επιταγή.Εξοφλημένο = True
            Assert.True(επιταγή.Αποθηκευση())
        End Using
        ' Read straight from the table, so the check does not rely on the record class.
        Assert.True(CBool(Εκτέλεσε("SELECT Εξοφλημένο FROM Χρήματα WHERE id = @p0", id)))

        Using επιταγή As New xrhmataClass(Σύνδεση, id)
            επιταγή.ΔιαγραφήΤρέχουσαςΕγγραφής()
            Assert.True(επιταγή.Αποθηκευση())
        End Using
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Χρήματα WHERE id = @p0", id)))
    End Sub

    ''' <summary>A cheque added to a loaded one and deleted before saving: the loaded cheque stays.</summary>
    <Fact>
    Public Sub ΔιαγραφήΝέουΑξιογράφουΑφήνειΤοΦορτωμένο()
        ' The loaded cheque is stored through Γραμμή, which deletes it when the test ends.
        Dim id As Guid = Γραμμή("Χρήματα", "Αριθμός, Αξία", "ΕΦ" & Αριθμός, 100D)
        Dim νέο As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Χρήματα", "id", νέο)

        Using επιταγή As New xrhmataClass(Σύνδεση, id)
            επιταγή.ΝεαΕγγραφηΕναρξη()
            επιταγή.id = νέο
            επιταγή.Αριθμός = "ΕΝ" & Αριθμός
            Assert.True(επιταγή.ΝεαΕγγραφηΤελος())
            επιταγή.ΔιαγραφήΤρέχουσαςΕγγραφής()
            Assert.True(επιταγή.Αποθηκευση())
        End Using

        ' Only the added record was deleted: the row loaded first is still there once, and the new
        ' id never reached the table.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Χρήματα WHERE id = @p0", id)))
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Χρήματα WHERE id = @p0", νέο)))
    End Sub

    ''' <summary>A money movement through its record: a new line of a document with its unpaid value and comment.</summary>
    <Fact>
    Public Sub ΚίνησηΧρημάτωνΝέαΚαιΑνάγνωση()
        ' No document row is made for this id; the movement only points to it, and the later load
        ' finds the line through it.
        Dim παραστατικό As Guid = Guid.NewGuid()
        Dim id As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("ΧρήματαΚινήσεις", "id", id)

        Using κίνηση As New ΧρήματαΚινήσειςClass(Σύνδεση, id)
            Assert.Equal(0, κίνηση.ΠληθοςΕγγραφων())
            κίνηση.ΝεαΕγγραφηΕναρξη()
            κίνηση.id = id
            κίνηση.ΠαραστατικόGUID = παραστατικό
            κίνηση.Αξία = 75D
            κίνηση.ΑνεξόφλητηΑξία = 25D
            κίνηση.Σχόλιο = "Προκαταβολή"
            Assert.True(κίνηση.ΝεαΕγγραφηΤελος())
            Assert.True(κίνηση.Αποθηκευση())
        End Using

        Using κίνηση As New ΧρήματαΚινήσειςClass(Σύνδεση, String.Format("ΠαραστατικόGUID = '{0}'", παραστατικό))
            ' An empty message here means the load by condition raised no error.
            Assert.Equal("", κίνηση.ΛαθοςΣτοΦορτωμαDataset)
            Assert.Equal(id, κίνηση.id)
            Assert.Equal(75D, κίνηση.Αξία)
            Assert.Equal(25D, κίνηση.ΑνεξόφλητηΑξία)
            Assert.Equal("Προκαταβολή", κίνηση.Σχόλιο)
        End Using
    End Sub

End Class
