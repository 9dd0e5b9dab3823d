Imports QuameFen

Public Class ΤυποποιημέναDataSet
    Inherits Βάση

    ''' <summary>
    ''' The cheques of a document through the main DataSet (with their issuer, bank, kind and state by name), and a
    ''' cheque changed and saved through the cheques DataSet.
    ''' </summary>
    <Fact>
    Public Sub ΑξιόγραφαΠαραστατικούΚαιΑποθήκευσηΕπιταγής()
        ' The adapters connect through the library's setting, which the program's configuration gives.
        Dim ρυθμίσεις = GetType(Par).Assembly.GetType("QuameFen.My.MySettings")
        ' The settings class is found by reflection through the library's assembly. Its Default
        ' instance's connection string is pointed at the test database before either adapter below
        ' is used.
        CType(ρυθμίσεις.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)("evteno2ConnectionString") = Σύνδεση
        Dim εκδότης As Guid = Πελάτης("Πελάτης " & Αριθμός)
        Dim τράπεζα As Guid = Γραμμή("Τράπεζες", "Περιγραφή", "Τράπεζα " & Αριθμός)
        Dim είδος As Guid = Γραμμή("ΧρήματαΕίδη", "Περιγραφή", "Επιταγή " & Αριθμός)
        Dim κατάσταση As Guid = Γραμμή("ΧρήματαΚαταστάσεις", "Περιγραφή", "Χαρτοφυλάκιο " & Αριθμός)
        ' The cheque refers to the customer, bank, kind and state rows made above, so the detailed
        ' view can give each of them by name. It starts unpaid (False) so the second block has
        ' something to change.
        Dim επιταγή As Guid = Γραμμή("Χρήματα", "Αριθμός, ΗμερομηνίαΛήξης, Αξία, ΕκδότηςGUID, ΤράπεζαςGUID, ΧρήματαΕίδοςGUID, ΚατάστασηGUID, Εξοφλημένο",
                                     "ΕΠ" & Αριθμός, New Date(2031, 1, 15), 210D, εκδότης, τράπεζα, είδος, κατάσταση, False)
        ' The document id is only a fresh Guid with no row of its own: the movement row ties it to
        ' the cheque, and the fill below looks up by it.
        Dim παραστατικό As Guid = Guid.NewGuid()
        Γραμμή("ΧρήματαΚινήσεις", "ΠαραστατικόGUID, ΧρήματαGUID, Αξία", παραστατικό, επιταγή, 210D)

        Using ds As New evteno2DataSet, ta As New evteno2DataSetTableAdapters.ΧρήματαΑναλυτικάTableAdapter
            ta.FillBy_ΠαρGUID(ds.ΧρήματαΑναλυτικά, παραστατικό)
            ' Single fails the test unless exactly one detailed row came back for the document.
            Dim γραμμή = ds.ΧρήματαΑναλυτικά.Single()
            Assert.Equal("ΕΠ" & Αριθμός, γραμμή.Αριθμός)
            Assert.Equal("Πελάτης " & Αριθμός, γραμμή.Επωνυμία)
            Assert.Equal("Τράπεζα " & Αριθμός, γραμμή.Τράπεζα)
            Assert.Equal("Επιταγή " & Αριθμός, γραμμή.ΤύποςΑξιογράφου)
            Assert.Equal("Χαρτοφυλάκιο " & Αριθμός, γραμμή.Κατάσταση)
        End Using

        Using ds As New evteno2DataSetΕπιταγές, ta As New evteno2DataSetΕπιταγέςTableAdapters.ΧρήματαTableAdapter
            ta.FillBy_id(ds.Χρήματα, επιταγή)
            ' Changing Εξοφλημένο marks the one filled row as modified, which is what makes Update
            ' write it.
            ds.Χρήματα.Single().Εξοφλημένο = True
            ' Update returns the number of rows written, so 1 means the changed cheque alone was
            ' saved.
            Assert.Equal(1, ta.Update(ds.Χρήματα))
        End Using
        ' Read back straight from the table, so the check does not rest on the DataSet's own copy.
        Assert.True(CBool(Εκτέλεσε("SELECT Εξοφλημένο FROM Χρήματα WHERE id = @p0", επιταγή)))
    End Sub

End Class
