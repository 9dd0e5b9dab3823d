Partial Public Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Ρουτίνες Τροποποίησης Στοιχείων Παραστατικού"
    ''' <summary>Καταχωρεί Την Είσπραξη/Πληρωμή Του Παραστατικού</summary>
    Public Function ΕντάξειΜεΕίσπραξηΠληρωμή() As Boolean
        'Στις παραματέρους περνάμε τα κλειδιά καθώς και τα δεδομένα προς καταχώρηση-ενημέρωση
        Try
            Dim eΚλειδί As Object : eΚλειδί = _id
            Dim eΣχετικήΆσκησηΕνημέρωσηςΕξόφλησηςΚλειδί As Object : eΣχετικήΆσκησηΕνημέρωσηςΕξόφλησηςΚλειδί = _ΣχετικήΕίσπραξηΠληρωμήΠαρGUID
            ' An empty or all-zero relation key is replaced with a new Guid, which is filled in as
            ' @MyNewID.
            If eΣχετικήΆσκησηΕνημέρωσηςΕξόφλησηςΚλειδί.ToString = "" Or eΣχετικήΆσκησηΕνημέρωσηςΕξόφλησηςΚλειδί.ToString = "00000000-0000-0000-0000-000000000000" Then
                eΣχετικήΆσκησηΕνημέρωσηςΕξόφλησηςΚλειδί = System.Guid.NewGuid
            End If
            Dim eSQLcmd As String : eSQLcmd = ""

            Try
                eSQLcmd = My.Resources.SQLcmdCreateNewPay.ToString
                ' The SQL text from resources is filled by plain text replacement. Every
                ' occurrence of @MyParGUID gets the document key and every @MyNewID gets the
                ' relation key, each as its ToString text.
                eSQLcmd = eSQLcmd.Replace("@MyParGUID", eΚλειδί.ToString)
                eSQLcmd = eSQLcmd.Replace("@MyNewID", eΣχετικήΆσκησηΕνημέρωσηςΕξόφλησηςΚλειδί.ToString)
                CL_ExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, eSQLcmd, False)
            Catch ex As Exception
                ' A failure while running the statement shows the full exception and returns
                ' False. True means only that the statement ran without throwing.
                MsgBox(ex.ToString)
                Return False
            End Try
            Return True
        Catch ex As Exception
            MsgBox(String.Format("Πρόβλημα στην καταχώρηση του παραστατικού. (Είσπραξη/πληρωμή){0}{1}", vbNewLine, ex))
            Return False
        End Try
    End Function
#End Region

#Region "Ρουτίνες Ενεργειών Χειρισμού Προϊόντων"
    ''' <summary>Τοποθετεί Το Προϊόν Που Πρέπει Να Μπει Στο Παραστατικό - Με Χρήση Του Κωδικού Ή Της Περιγραφής Του Ή Την Αναζήτηση Με (Πρώτα Αριθμός Και Μετά Ή Ολόκληρος Ο Κωδικός Του)</summary>
    Private Sub GridView1_ΟτανΑλλαζει_ΚωδικόςΠεριγραφήΕίδους(ColName As String)
        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        Try
            ' Nothing here is Guid.Empty, and the check below compares against it. So an empty
            ' cell, a column name other than the two below, or a lookup that finds nothing all
            ' lead to the delete branch.
            Dim eΕίδουςGUID As Guid : eΕίδουςGUID = Nothing
            Dim eΚείμενο As String

            Select Case ColName
                Case "colΚωδικόςΕίδους"
                    ' Είναι Κλήση Με Βάση Τον Κωδικό Του Ονόματος Του Προϊόντος (Και Θα Αναζητήσει Προϊόντα Με Αυτόν Τον Κωδικό, Ή Τις Αρχικές Αριθμητικές «Κλάσεις» Εγγράφων)
                    eΚείμενο = CType(GridView1.GetFocusedRowCellValue(colΚωδικόςΕίδους), String)
                    ' Στο Κείμενο Αντικαθιστούμε Το Χαρακτήρα «*» Με Το Χαρακτήρα «%» (Στοιχειώδης Αντικατάσταση)
                    If eΚείμενο.Length > 0 Then
                        ' Only * is turned into %; every other character reaches the lookup as
                        ' typed. The Length check above throws on a null cell, and the Catch shows
                        ' the error without looking anything up or deleting.
                        eΚείμενο = eΚείμενο.Replace("*", "%")
                        eΕίδουςGUID = ΦέρεGUIDΕίδουςΜεΑναζήτησηΙσωςΒάσειΚωδικού(eΚείμενο)
                    End If

                Case "colΠεριγραφήΕίδους"
                    ' Είναι Κλήση Με Βάση Το Όνομα Του Προϊόντος (Και Θα Αναζητήσει Προϊόντα Που Περιέχουν Αυτό)
                    eΚείμενο = CType(GridView1.GetFocusedRowCellValue(colΠεριγραφήΕίδους), String)
                    ' Στο Κείμενο Αντικαθιστούμε Το Χαρακτήρα «*» Με Το Χαρακτήρα «%» (Στοιχειώδης Αντικατάσταση)
                    If eΚείμενο.Length > 0 Then
                        eΚείμενο = eΚείμενο.Replace("*", "%")
                        eΕίδουςGUID = ΦέρεGUIDΕίδουςΜεΑναζήτησηΙσωςΒάσειΠεριγραφής(eΚείμενο)
                    End If

            End Select

            ' Αν Έχει Βαλθεί Αυτό Το Είδος, Αλλιώς Είναι Κενό Ή Δεν Όρισε ΄Ακυρο
            If Not eΕίδουςGUID = Nothing Then
                ' Ενημερώνουμε Το Είδος
                GridView1.SetFocusedRowCellValue(colΕίδουςGUID, eΕίδουςGUID)
                ' Ενημερώνουμε Τις Τιμές
                GridView1_ΟτανΑλλαζει_ΕίδουςGUID(eΕίδουςGUID, 1)

                ' Καθαρισμός Και Νέο Entry
                ΚάνεΤαΝέαFocusΣτιςΓραμμές()

            Else
                ' Διαγράφουμε Ομαδικά, Μπας Κι Εντοπίσει Κανένα Λάθος Επιλογής Για Διαγραφή
                ΔιαγραφήΕπιλεγμένωνΓραμμών()
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
    End Sub

    ''' <summary>Υπολογίζει Και Θέτει Τις Τιμές Το Ανάλογο Cell Του GridView</summary>
    Private Sub GridView1_ΟτανΑλλαζει_Ποσοτητα(eRowHandle As Integer, eValue As Decimal)
        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        ' On Error Resume Next skips any failing statement and carries on. A variable whose
        ' assignment fails keeps its default: zero, or Guid.Empty for the item key. The flag reset
        ' at the end always runs.
        On Error Resume Next

        ' Ανάκτηση Της Τιμής Στήλης Από Το GridView
        Dim eΕίδουςGUID As Guid = CType(GridView1.GetRowCellValue(eRowHandle, "ΕίδουςGUID"), Guid)
        Dim eΠοσότητα As Decimal : eΠοσότητα = eValue
        Dim eΤιμή As Decimal : eΤιμή = CType(ΦερεΤιμή(eRowHandle), Decimal)                    ' Επειδή Έχουμε Αλλάξει Το Field Σε text
        Dim eΠοσοστόΕκπτωσης As Decimal : eΠοσοστόΕκπτωσης = CType(ΦερεΠοσοστόΕκπτωσης(eRowHandle), Decimal)  ' Επειδή Έχουμε Αλλάξει Το Field Σε text
        Dim eΠοσοστόΕκπτωσης1 As Decimal : eΠοσοστόΕκπτωσης1 = CType(ΦερεΠοσοστόΕκπτ1(eRowHandle), Decimal)  ' Επειδή Έχουμε Αλλάξει Το Field Σε text

        ' Αυτές Οι Μεταβλητές Υπολογίζονται Βάσει Άλλων
        Dim eΑξίαΕκπτωσης As Decimal
        Dim eΑξίαΕκπτ1 As Decimal
        Dim eΑξία As Decimal
        Dim eΑξίαΦΠΑ As Decimal
        Dim eΤελικήΑξία As Decimal
        Dim ΠοσότηταΜονάδαΜέτρησης As Decimal
        Dim ΤιμήΜονΜέτρησης As Decimal

        ' Υπολογισμός Αρχικής Αξίας
        eΑξίαΕκπτωσης = eΠοσότητα * eΤιμή * eΠοσοστόΕκπτωσης / 100

        ' Υπολογισμός Προσωρινής Αξίας
        eΑξίαΕκπτ1 = (eΠοσότητα * eΤιμή - eΑξίαΕκπτωσης) * eΠοσοστόΕκπτωσης1 / 100

        ' Υπολογισμός Τελικής Αξίας
        eΑξία = eΠοσότητα * eΤιμή - eΑξίαΕκπτωσης - eΑξίαΕκπτ1
        ' Υπολογισμός ΦΠΑ Και Τελικής Αξίας
        eΑξίαΦΠΑ = CType(ΦέρεΑξίαΦΠΑ(eΑξία, eΕίδουςGUID, _ΚατηγορίαΦΠΑGUID), Decimal)
        ' The second discount applies to what is left after the first, so the two compound rather
        ' than add. Example: quantity 10 at 5.00 with 10% and 5% gives 5.00 and then (50 - 5) × 5%
        ' = 2.25, for a net of 42.75 (not 42.50).
        eΤελικήΑξία = eΑξία + eΑξίαΦΠΑ

        ' Υπολογισμοί Μονάδας Μέτρησης
        ' Παίρνουμε Την Αναλογία Από Τα Είδη (Πίνακας Είδη)
        Dim eΑναλογίαΜονΜέτρησης As Decimal : eΑναλογίαΜονΜέτρησης = ΦερεtΑναλογίαΜονΜέτρησης(eRowHandle)
        ΠοσότηταΜονάδαΜέτρησης = eΠοσότητα / eΑναλογίαΜονΜέτρησης
        ΤιμήΜονΜέτρησης = eΤιμή * eΑναλογίαΜονΜέτρησης

        ' Σύνολο Τελικής Αξίας Στα Προς Εμφάνιση Δεκαδικά
        eΤελικήΑξία = Math.Round(eΤελικήΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΑξία = Math.Round(eΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        ' The total is rounded first, then the net, and VAT is taken as their difference. This way
        ' the three displayed figures always add up. Example at 2 decimals and 24%: net 10.005,
        ' VAT 2.4012 and total 12.4062 become total 12.41, net 10.01 and VAT 2.40.
        eΑξίαΦΠΑ = eΤελικήΑξία - eΑξία

        ' Ενημέρωση Των Προϊόντων (Ονόματα Στηλών Όπως Στην Κυρίως Φόρμα!)
        ' Ενημέρωσε Στο Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτωσης", eΑξίαΕκπτωσης)               ' Εάν Δεν Βλέπει Τα Ονόματα Δες Το .Designer Ή Κάνε Μια Ανάγνωση Στο Properties Για Τα Είδώλα Του Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτ1", eΑξίαΕκπτ1)
        GridView1.SetRowCellValue(eRowHandle, "Αξία", eΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΦΠΑ", eΑξίαΦΠΑ)
        GridView1.SetRowCellValue(eRowHandle, "ΤελικήΑξία", eΤελικήΑξία)
        ' Quantity is divided by the unit ratio and price is multiplied by it, so their product
        ' still equals quantity times price. Example: ratio 12, quantity 24 and price 2.00 give 2
        ' units at 24.00. A zero ratio makes the division throw; the statement is skipped and the
        ' unit quantity stays 0.
        GridView1.SetRowCellValue(eRowHandle, "ΠοσότηταΜονάδαΜέτρησης", ΠοσότηταΜονάδαΜέτρησης)
        GridView1.SetRowCellValue(eRowHandle, "ΤιμήΜονΜέτρησης", ΤιμήΜονΜέτρησης)

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
    End Sub

    ''' <summary>Υπολογίζει Και Θέτει Τις Τιμές Το Ανάλογο Cell Του GridView</summary>
    Private Sub GridView1_ΟτανΑλλαζει_Τιμη(eRowHandle As Integer, eValue As Decimal)
        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        On Error Resume Next

        ' Ανάκτηση Της Τιμής Στήλης Από Το GridView
        Dim eΕίδουςGUID As Guid = CType(GridView1.GetRowCellValue(eRowHandle, "ΕίδουςGUID"), Guid)
        Dim eΠοσότητα As Decimal : eΠοσότητα = CType(ΦερεΠοσοτητα(eRowHandle), Decimal)
        Dim eΤιμή As Decimal : eΤιμή = eValue
        Dim eΠοσοστόΕκπτωσης As Decimal : eΠοσοστόΕκπτωσης = CType(ΦερεΠοσοστόΕκπτωσης(eRowHandle), Decimal)  ' Επειδή Έχουμε Αλλάξει Το Field Σε text
        Dim eΠοσοστόΕκπτωσης1 As Decimal : eΠοσοστόΕκπτωσης1 = CType(ΦερεΠοσοστόΕκπτ1(eRowHandle), Decimal)  ' Επειδή Έχουμε Αλλάξει Το Field Σε text

        ' Αυτές Οι Μεταβλητές Υπολογίζονται Βάσει Άλλων
        Dim eΑξίαΕκπτωσης As Decimal
        Dim eΑξίαΕκπτ1 As Decimal
        Dim eΑξία As Decimal
        Dim eΑξίαΦΠΑ As Decimal
        Dim eΤελικήΑξία As Decimal
        Dim ΠοσότηταΜονάδαΜέτρησης As Decimal
        Dim ΤιμήΜονΜέτρησης As Decimal

        ' Υπολογισμός Αρχικής Αξίας
        eΑξίαΕκπτωσης = eΠοσότητα * eΤιμή * eΠοσοστόΕκπτωσης / 100

        ' Υπολογισμός Προσωρινής Αξίας
        eΑξίαΕκπτ1 = (eΠοσότητα * eΤιμή - eΑξίαΕκπτωσης) * eΠοσοστόΕκπτωσης1 / 100

        ' Υπολογισμός Τελικής Αξίας
        eΑξία = eΠοσότητα * eΤιμή - eΑξίαΕκπτωσης - eΑξίαΕκπτ1
        ' Υπολογισμός ΦΠΑ Και Τελικής Αξίας
        eΑξίαΦΠΑ = CType(ΦέρεΑξίαΦΠΑ(eΑξία, eΕίδουςGUID, _ΚατηγορίαΦΠΑGUID), Decimal)
        eΤελικήΑξία = eΑξία + eΑξίαΦΠΑ

        ' Υπολογισμοί Μονάδας Μέτρησης
        ' Παίρνουμε Την Αναλογία Από Τα Είδη (Πίνακας Είδη)
        Dim eΑναλογίαΜονΜέτρησης As Decimal : eΑναλογίαΜονΜέτρησης = ΦερεtΑναλογίαΜονΜέτρησης(eRowHandle)
        ΠοσότηταΜονάδαΜέτρησης = eΠοσότητα / eΑναλογίαΜονΜέτρησης
        ΤιμήΜονΜέτρησης = eΤιμή * eΑναλογίαΜονΜέτρησης

        ' Ενημέρωση Των Προϊόντων (Ονόματα Στηλών Όπως Στην Κυρίως Φόρμα!)
        ' Ενημέρωσε Στο Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτωσης", eΑξίαΕκπτωσης)               ' Εάν Δεν Βλέπει Τα Ονόματα Δες Το .Designer Ή Κάνε Μια Ανάγνωση Στο Properties Για Τα Είδώλα Του Gridview
        ' As in the quantity handler, net value, VAT and total are written here rounded to
        ' ΔεκαδικάΑξιών.
        eΤελικήΑξία = Math.Round(eΤελικήΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΑξία = Math.Round(eΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΑξίαΦΠΑ = eΤελικήΑξία - eΑξία
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτ1", eΑξίαΕκπτ1)
        GridView1.SetRowCellValue(eRowHandle, "Αξία", eΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΦΠΑ", eΑξίαΦΠΑ)
        GridView1.SetRowCellValue(eRowHandle, "ΤελικήΑξία", eΤελικήΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΠοσότηταΜονάδαΜέτρησης", ΠοσότηταΜονάδαΜέτρησης)
        GridView1.SetRowCellValue(eRowHandle, "ΤιμήΜονΜέτρησης", ΤιμήΜονΜέτρησης)

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
    End Sub

    ''' <summary>Υπολογίζει Και Θέτει Τις Τιμές Το Ανάλογο Cell Του GridView</summary>
    Private Sub GridView1_ΟτανΑλλαζει_ΠοσοστόΕκπτωσης(eRowHandle As Integer, eValue As Decimal)
        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        On Error Resume Next

        ' Ανάκτηση Της Τιμής Στήλης Από Το GridView
        Dim eΕίδουςGUID As Guid = CType(GridView1.GetRowCellValue(eRowHandle, "ΕίδουςGUID"), Guid)
        Dim eΠοσότητα As Decimal : eΠοσότητα = CType(ΦερεΠοσοτητα(eRowHandle), Decimal)
        Dim eΤιμή As Decimal : eΤιμή = CType(ΦερεΤιμή(eRowHandle), Decimal)                    ' Επειδή Έχουμε Αλλάξει Το Field Σε text
        Dim eΠοσοστόΕκπτωσης As Decimal : eΠοσοστόΕκπτωσης = eValue
        Dim eΠοσοστόΕκπτωσης1 As Decimal : eΠοσοστόΕκπτωσης1 = CType(ΦερεΠοσοστόΕκπτ1(eRowHandle), Decimal)  ' Επειδή Έχουμε Αλλάξει Το Field Σε text

        ' Αυτές Οι Μεταβλητές Υπολογίζονται Βάσει Άλλων
        Dim eΑξίαΕκπτωσης As Decimal
        Dim eΑξίαΕκπτ1 As Decimal
        Dim eΑξία As Decimal
        Dim eΑξίαΦΠΑ As Decimal
        Dim eΤελικήΑξία As Decimal
        Dim ΠοσότηταΜονάδαΜέτρησης As Decimal
        Dim ΤιμήΜονΜέτρησης As Decimal

        ' Υπολογισμός Αρχικής Αξίας
        eΑξίαΕκπτωσης = eΠοσότητα * eΤιμή * eΠοσοστόΕκπτωσης / 100

        ' Υπολογισμός Προσωρινής Αξίας
        eΑξίαΕκπτ1 = (eΠοσότητα * eΤιμή - eΑξίαΕκπτωσης) * eΠοσοστόΕκπτωσης1 / 100

        ' Υπολογισμός Τελικής Αξίας
        eΑξία = eΠοσότητα * eΤιμή - eΑξίαΕκπτωσης - eΑξίαΕκπτ1
        ' Υπολογισμός ΦΠΑ Και Τελικής Αξίας
        eΑξίαΦΠΑ = CType(ΦέρεΑξίαΦΠΑ(eΑξία, eΕίδουςGUID, _ΚατηγορίαΦΠΑGUID), Decimal)
        eΤελικήΑξία = eΑξία + eΑξίαΦΠΑ

        ' Υπολογισμοί Μονάδας Μέτρησης
        ' Παίρνουμε Την Αναλογία Από Τα Είδη (Πίνακας Είδη)
        Dim eΑναλογίαΜονΜέτρησης As Decimal : eΑναλογίαΜονΜέτρησης = ΦερεtΑναλογίαΜονΜέτρησης(eRowHandle)
        ΠοσότηταΜονάδαΜέτρησης = eΠοσότητα / eΑναλογίαΜονΜέτρησης
        ΤιμήΜονΜέτρησης = eΤιμή * eΑναλογίαΜονΜέτρησης

        ' Ενημέρωση Των Προϊόντων (Ονόματα Στηλών Όπως Στην Κυρίως Φόρμα!)
        ' Ενημέρωσε Στο Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτωσης", eΑξίαΕκπτωσης)               ' Εάν Δεν Βλέπει Τα Ονόματα Δες Το .Designer Ή Κάνε Μια Ανάγνωση Στο Properties Για Τα Είδώλα Του Gridview
        ' As in the price handler, these figures are written rounded.
        eΤελικήΑξία = Math.Round(eΤελικήΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΑξία = Math.Round(eΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΑξίαΦΠΑ = eΤελικήΑξία - eΑξία
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτ1", eΑξίαΕκπτ1)
        GridView1.SetRowCellValue(eRowHandle, "Αξία", eΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΦΠΑ", eΑξίαΦΠΑ)
        GridView1.SetRowCellValue(eRowHandle, "ΤελικήΑξία", eΤελικήΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΠοσότηταΜονάδαΜέτρησης", ΠοσότηταΜονάδαΜέτρησης)
        GridView1.SetRowCellValue(eRowHandle, "ΤιμήΜονΜέτρησης", ΤιμήΜονΜέτρησης)

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
    End Sub

    ''' <summary>Υπολογίζει Και Θέτει Τις Τιμές Το Ανάλογο Cell Του GridView</summary>
    Private Sub GridView1_ΟτανΑλλαζει_ΑξίαΕκπτωσης(eRowHandle As Integer, eValue As Decimal)
        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        On Error Resume Next

        ' Ανάκτηση Της Τιμής Στήλης Από Το GridView
        Dim eΕίδουςGUID As Guid = CType(GridView1.GetRowCellValue(eRowHandle, "ΕίδουςGUID"), Guid)
        Dim eΠοσότητα As Decimal : eΠοσότητα = CType(ΦερεΠοσοτητα(eRowHandle), Decimal)
        Dim eΤιμή As Decimal : eΤιμή = CType(ΦερεΤιμή(eRowHandle), Decimal)                    ' Επειδή Έχουμε Αλλάξει Το Field Σε text
        Dim eΑξίαΕκπτωσης As Decimal : eΑξίαΕκπτωσης = eValue

        ' Αυτές Οι Μεταβλητές Υπολογίζονται Βάσει Άλλων
        Dim eΠοσοστόΕκπτωσης As Decimal
        ' The percentage is derived from the typed amount. Example: 5 off a gross of 50 gives 10%.
        ' With zero quantity or price the division throws and is skipped, and the percentage stays
        ' 0.
        Dim eΑξίαΕκπτ1 As Decimal
        Dim eΑξία As Decimal
        Dim eΑξίαΦΠΑ As Decimal
        Dim eΤελικήΑξία As Decimal
        Dim ΠοσότηταΜονάδαΜέτρησης As Decimal
        Dim ΤιμήΜονΜέτρησης As Decimal

        ' Υπολογισμός Αρχικής Αξίας
        eΠοσοστόΕκπτωσης = eΑξίαΕκπτωσης / (eΠοσότητα * eΤιμή) * 100 '(Δική Μου Εξίσωση)

        ' Υπολογισμός Προσωρινής Αξίας
        eΑξίαΕκπτ1 = 0

        ' Υπολογισμός Αρχικής Και Τελικής Αξίας
        eΑξία = eΠοσότητα * eΤιμή - eΑξίαΕκπτωσης - eΑξίαΕκπτ1
        ' Υπολογισμός ΦΠΑ Και Τελικής Αξίας
        eΑξίαΦΠΑ = CType(ΦέρεΑξίαΦΠΑ(eΑξία, eΕίδουςGUID, _ΚατηγορίαΦΠΑGUID), Decimal)
        eΤελικήΑξία = eΑξία + eΑξίαΦΠΑ

        ' Υπολογισμοί Μονάδας Μέτρησης
        ' Παίρνουμε Την Αναλογία Από Τα Είδη (Πίνακας Είδη)
        Dim eΑναλογίαΜονΜέτρησης As Decimal : eΑναλογίαΜονΜέτρησης = ΦερεtΑναλογίαΜονΜέτρησης(eRowHandle)
        ΠοσότηταΜονάδαΜέτρησης = eΠοσότητα / eΑναλογίαΜονΜέτρησης
        ΤιμήΜονΜέτρησης = eΤιμή * eΑναλογίαΜονΜέτρησης

        ' Σύνολο Τελικής Αξίας Στα Προς Εμφάνιση Δεκαδικά
        eΤελικήΑξία = Math.Round(eΤελικήΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΑξία = Math.Round(eΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΑξίαΦΠΑ = eΤελικήΑξία - eΑξία

        ' Ενημέρωση Των Προϊόντων (Ονόματα Στηλών Όπως Στην Κυρίως Φόρμα!)
        ' Ενημέρωσε Στο Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΠοσοστόΕκπτ1", CType(0, Decimal))                           ' Εάν Δεν Βλέπει Τα Ονόματα Δες Το .Designer Ή Κάνε Μια Ανάγνωση Στο Properties Για Τα Είδώλα Του Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτ1", CType(0, Decimal))
        GridView1.SetRowCellValue(eRowHandle, "ΠοσοστόΕκπτωσης", eΠοσοστόΕκπτωσης)
        GridView1.SetRowCellValue(eRowHandle, "Αξία", eΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΦΠΑ", eΑξίαΦΠΑ)
        GridView1.SetRowCellValue(eRowHandle, "ΤελικήΑξία", eΤελικήΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΠοσότηταΜονάδαΜέτρησης", ΠοσότηταΜονάδαΜέτρησης)
        GridView1.SetRowCellValue(eRowHandle, "ΤιμήΜονΜέτρησης", ΤιμήΜονΜέτρησης)

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
    End Sub

    ''' <summary>Υπολογίζει Και Θέτει Τις Τιμές Το Ανάλογο Cell Του GridView</summary>
    Private Sub GridView1_ΟτανΑλλαζει_Αξία(eRowHandle As Integer, eValue As Decimal)
        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        On Error Resume Next

        ' Ανάκτηση Της Τιμής Στήλης Από Το GridView
        Dim eΕίδουςGUID As Guid = CType(GridView1.GetRowCellValue(eRowHandle, "ΕίδουςGUID"), Guid)
        Dim eΑξία As Decimal : eΑξία = eValue
        Dim eΠοσότητα As Decimal : eΠοσότητα = CType(ΦερεΠοσοτητα(eRowHandle), Decimal)
        Dim eΤιμή As Decimal : eΤιμή = CType(ΦερεΤιμή(eRowHandle), Decimal)            ' Επειδή Έχουμε Αλλάξει Το Field Σε text

        ' Αυτές Οι Μεταβλητές Υπολογίζονται Βάσει Άλλων
        Dim eΠοσοστόΕκπτωσης As Decimal : eΠοσοστόΕκπτωσης = 0
        Dim eΑξίαΕκπτωσης As Decimal : eΑξίαΕκπτωσης = 0
        Dim eΑξίαΦΠΑ As Decimal
        Dim eΤελικήΑξία As Decimal
        Dim ΠοσότηταΜονάδαΜέτρησης As Decimal
        Dim ΤιμήΜονΜέτρησης As Decimal

        ' Υπολογισμός Αξίας Χωρίς Έκπτωση
        Dim eΑξίαΧωρίςΈκπτωση As Decimal : eΑξίαΧωρίςΈκπτωση = CType(eΠοσότητα * eΤιμή, Decimal)
        ' Σε Περίπτωση Που Η Αξία Ανήκει Στα Όρια Τιμών, Βάλε Έκπτωση
        If eΑξίαΧωρίςΈκπτωση >= eΑξία Then
            ' A discount is derived only when both quantity and price are nonzero. Otherwise there
            ' is no base to discount from, and both discount fields are cleared.
            If Not CType(eΠοσότητα, Decimal) = CType(0, Decimal) And Not CType(eΤιμή, Decimal) = CType(0, Decimal) Then
                eΑξίαΕκπτωσης = eΑξίαΧωρίςΈκπτωση - eΑξία
                ' Προτεραιότητα Στην Αξία
                If eΑξία <> CType(0, Decimal) Then
                    eΠοσοστόΕκπτωσης = CType(1 - (eΑξία / eΑξίαΧωρίςΈκπτωση), Decimal) * 100
                Else
                    ' A value of zero means the whole line is discounted, so the rate is set to
                    ' 100% rather than computed.
                    eΠοσοστόΕκπτωσης = CType(1, Decimal) * 100
                End If
            Else
                ' Διαγράφουμε Έκπτωση
                eΑξίαΕκπτωσης = CType(0, Decimal)
                eΠοσοστόΕκπτωσης = CType(0, Decimal)
            End If
        Else
            eΑξίαΕκπτωσης = CType(0, Decimal)
            eΠοσοστόΕκπτωσης = CType(0, Decimal)
            ' With quantity zero this division throws and the statement is skipped, so the price
            ' read from the row stays as it was.
            eΤιμή = eΑξία / eΠοσότητα
        End If

        ' Υπολογισμοί ΦΠΑ
        eΑξίαΦΠΑ = Math.Round(ΦέρεΑξίαΦΠΑ(eΑξία, eΕίδουςGUID, _ΚατηγορίαΦΠΑGUID), CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΤελικήΑξία = eΑξία + eΑξίαΦΠΑ

        ' Υπολογισμοί Μονάδας Μέτρησης
        ' Παίρνουμε Την Αναλογία Από Τα Είδη (Πίνακας Είδη)
        Dim eΑναλογίαΜονΜέτρησης As Decimal : eΑναλογίαΜονΜέτρησης = ΦερεtΑναλογίαΜονΜέτρησης(eRowHandle)
        ΠοσότηταΜονάδαΜέτρησης = eΠοσότητα / eΑναλογίαΜονΜέτρησης
        ΤιμήΜονΜέτρησης = eΤιμή * eΑναλογίαΜονΜέτρησης

        ' Σύνολο Τελικής Αξίας Στα Προς Εμφάνιση Δεκαδικά
        eΤελικήΑξία = Math.Round(eΤελικήΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        eΑξία = Math.Round(eΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)

        eΑξίαΦΠΑ = eΤελικήΑξία - eΑξία

        ' Ενημέρωσε Στο Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΠοσοστόΕκπτ1", CType(0, Decimal))                                ' Εάν Δεν Βλέπει Τα Ονόματα Δες Το .Designer Ή Κάνε Μια Ανάγνωση Στο Properties Για Τα Είδώλα Του Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτ1", CType(0, Decimal))
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΕκπτωσης", eΑξίαΕκπτωσης)
        GridView1.SetRowCellValue(eRowHandle, "ΠοσοστόΕκπτωσης", eΠοσοστόΕκπτωσης)
        GridView1.SetRowCellValue(eRowHandle, "Τιμή", eΤιμή)
        GridView1.SetRowCellValue(eRowHandle, "Αξία", eΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΦΠΑ", eΑξίαΦΠΑ)
        GridView1.SetRowCellValue(eRowHandle, "ΤελικήΑξία", eΤελικήΑξία)
        GridView1.SetRowCellValue(eRowHandle, "ΠοσότηταΜονάδαΜέτρησης", ΠοσότηταΜονάδαΜέτρησης)
        GridView1.SetRowCellValue(eRowHandle, "ΤιμήΜονΜέτρησης", ΤιμήΜονΜέτρησης)

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
    End Sub

    ''' <summary>Υπολογίζει Και Θέτει Τις Τιμές Το Ανάλογο Cell Του GridView</summary>
    Private Sub GridView1_ΟτανΑλλαζει_ΤελικήΑξία(eRowHandle As Integer, eValue As Decimal)
        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        On Error Resume Next

        ' Ανάκτηση Της Τιμής Στήλης Από Το GridView
        Dim eΕίδουςGUID As Guid = CType(GridView1.GetRowCellValue(eRowHandle, "ΕίδουςGUID"), Guid)
        Dim eΤελικήΑξία As Decimal : eΤελικήΑξία = eValue

        ' Αυτές Οι Μεταβλητές Υπολογίζονται Βάσει Άλλων
        Dim eΑξίαΦΠΑ As Decimal
        Dim eΑξία As Decimal
        Dim ΠοσοστόΦΠΑΕίδους As Decimal

        ' Σύνολο Τελικής Αξίας Στα Προς Εμφάνιση Δεκαδικά
        eΤελικήΑξία = Math.Round(eΤελικήΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        ΠοσοστόΦΠΑΕίδους = ΦέρεΠοσοστόΦΠΑΕίδουςΣτοΠαραστατικό(eΕίδουςGUID, _ΚατηγορίαΦΠΑGUID)
        ' Υπολογίζουμε Ποσοστό ΦΠΑ Του Ενός (1)
        Dim υψΦΠΑ As Decimal = 1 + (ΠοσοστόΦΠΑΕίδους / 100)
        ' The net value is backed out of the gross. Example: a total of 12.40 at a 24% rate gives
        ' 12.40 / 1.24 = 10.00. If the rate lookup fails, On Error Resume Next leaves the rate at
        ' 0, the divisor at 1 and the net equal to the total.
        eΑξία = eΤελικήΑξία / υψΦΠΑ

        ' Σύνολο Της Αξίας
        eΑξία = Math.Round(eΑξία, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        ' The rounded net goes to the value handler, which re-derives the price or discount, VAT
        ' and the unit figures for the row.
        GridView1_ΟτανΑλλαζει_Αξία(eRowHandle, eΑξία)

        ' The nested call to the value handler has already written its own ΑξίαΦΠΑ and reset the
        ' flag to False. This write must come after that call so that VAT ends up as the typed
        ' total minus the rounded net and takes up the rounding difference.
        eΑξίαΦΠΑ = eΤελικήΑξία - eΑξία
        ' Ενημέρωσε Στο Gridview
        GridView1.SetRowCellValue(eRowHandle, "ΑξίαΦΠΑ", eΑξίαΦΠΑ) ' Εάν Δεν Βλέπει Τα Ονόματα Δες Το .Designer Ή Κάνε Μια Ανάγνωση Στο Properties Για Τα Είδώλα Του Gridview

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
    End Sub

    ''' <summary>Υπολογίζει Και Θέτει Τις Τιμές Το Ανάλογο Cell Του GridView</summary>
    Private Sub GridView1_ΟτανΑλλαζει_ΑξίαΦΠΑ(eRowHandle As Integer, eValue As Decimal)
        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        ' A typed VAT changes only the total. The net value is kept and no rate is consulted.
        ' Example: net 10.00 and VAT 2.404 give 2.40 and a total of 12.40. Because this handler
        ' uses Try, a failure stops the remaining steps and shows the exception, and the flag is
        ' still reset afterwards.
        Try
            ' Ανάκτηση Της Τιμής Στήλης Από Το GridView
            Dim eΑξία As Decimal : eΑξία = CType(ΦερεΑξία(eRowHandle), Decimal)
            Dim eΑξίαΦΠΑ As Decimal : eΑξίαΦΠΑ = eValue

            ' Σύνολο Της Τελικής Αξίας
            eΑξίαΦΠΑ = Math.Round(eΑξίαΦΠΑ, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
            Dim eΤελικήΑξία As Decimal : eΤελικήΑξία = eΑξία + eΑξίαΦΠΑ

            ' Ενημέρωσε Στο Gridview
            GridView1.SetRowCellValue(eRowHandle, "ΤελικήΑξία", eΤελικήΑξία)  ' Εάν Δεν Βλέπει Τα Ονόματα Δες Το .Designer Ή Κάνε Μια Ανάγνωση Στο Properties Για Τα Είδώλα Του Gridview

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
    End Sub
#End Region
End Class
