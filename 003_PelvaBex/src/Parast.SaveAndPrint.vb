' Holds the save, print, pre-save check and numbering steps of the Parast document form, whose
' header and line items are bound through ΠαραστατικάBindingSource, ΚινήσειςΕιδώνBindingSource and
' GridView1. Several Boolean checks use opposite senses: the Ερώτηση_ functions return True to
' stop the save, while the ΠρινΑποθηκεύσει_ functions return True to let it go on. The accounting
' checks read ΛογαριασμοίΕπικΚινήσεις and Παραστατικά through CL_ExecuteSQL, keyed on ΠαραστGUID
' and _ΗμερομηνίαΠαραστατικού. Totals are taken from the grid's column summaries into the header
' fields, and numbering is given only once per form through the _Αριθμημένο flag.
Imports FensaRo
Imports GaltaRix
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports TortaVex.eidUtils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Partial Public Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

#Region "    Καταχωρηση Διασυνδεση Εσωτερικό Λογιστικου σχέδιου"

    ''' <summary>
    ''' Asks ParastClassUtils to refresh the pending state of the source documents this document was
    ''' transformed from, keyed on _id; no document type is passed. Any failure is shown with its
    ''' full exception text and is not rethrown.
    ''' </summary>
    Private Sub ΕνημερωσηΕκκρεμοτηταςΠηγαιωνΠαραστατικωνΜετασχηματισμού()

        Try
            Using CL As New ParastClassUtils(My.Settings.evteno2ConnectionString, Nothing, _id)
                CL.ΕνημερωσηΕκκρεμοτηταςΠαραστατικωνΜετασχηματισμούΠηγη(_id)
            End Using

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

#End Region

#Region " Αποθηκευση "

    ''' <summary>
    ''' Validate pushes unfinished editor values into their bindings, and each EndEdit commits the
    ''' current header or line row into the dataset. HasChanges can only see an edit once these have
    ''' run. A validation or EndEdit error shows its message and returns False, so the caller acts
    ''' as if nothing changed.
    ''' </summary>
    Private Function ΥπάρχουνΑλλαγές() As Boolean

        'Για να τελειώσει την αλλαγή στο Databiding
        Try
            'Αν εχει αλλαγές στο header edit
            Me.Validate()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        Try
            'Αν εχει αλλαγές στο detail edit
            ΠαραστατικάBindingSource.EndEdit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        Try
            ΚινήσειςΕιδώνBindingSource.EndEdit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        'Αν εχει αλλαγές στο dataset
        Try
            If evteno2DataSetΠαραστ.HasChanges Then
                Return True 'Υπάρχουν αλλαγές
            Else
                Return False 'Δεν υπάρχουν αλλαγές
            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Runs the save routine with False. Then, in new-record mode only, it opens a fresh Parast
    ''' with a new Guid in the same MDI parent, with the same group filter and document code, so the
    ''' user can go straight on to the next entry. The current form closes in every mode.
    ''' </summary>
    Private Sub ΑποθήκευσηToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΑποθήκευσηToolStripButton.Click

        Dim Document As Parast
        Dim CurrentGuidDocTypes As Guid

        ΑποθηκευσηΠατηθηκεΚουμπι(False)
        If _νεαΜεταβοληΠροβολη = νεαΜεταβοληΠροβολη.νεαΕγγραφη Then

            Dim NewDoc As New Parast(My.Settings.evteno2ConnectionString.ToString, Guid.NewGuid, Parast.νεαΜεταβοληΠροβολη.νεαΕγγραφη, CurrentGuidDocTypes)
            NewDoc.ΟμαδαΠαραστατικων_Like = ΟμαδαΠαραστατικων_Like

            NewDoc.MdiParent = Me.MdiParent
            Document = NewDoc
            Document.Show()
            Document.Text = "Νέο παραστ."
            Document.ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValue = ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValue

        End If

        Me.Close()

    End Sub

#End Region

#Region "    Εκτύπωση "

    ''' <summary>
    ''' The group filter picks the report section. Exactly "315.01%" prints with the warehouse
    ''' section, and any other value prints with the parent-documents section. Both print the record
    ''' _id with the same False flag.
    ''' </summary>
    Private Sub ΕκτύπωσηΠαραστατικού()

        Try
            If ΟμαδαΠαραστατικων_Like = "315.01%" Then

                '---Ειναι υπομένοσης αποθήκης το δελτίο--- και εχει καθισμένα παραστατικά ΑΠΟΔΕΙΞΗ ΠΑΡΑΛΑΒΗΣ 315.01.14 ΔΕΛΤΙΟ ΚΙΝΗΣΗΣ
                Using CL As New RepX(My.Settings.evteno2ConnectionString, RepX.ενοτηταΦορμων._315_Αποθήκη)
                    CL.ΕκτυπωσηΠαραστατικου(_id, False)
                End Using
            Else
                Using cl As New RepX(My.Settings.evteno2ConnectionString, RepX.ενοτηταΦορμων._Διαχείρισής_Γονικών_Παραστατικών)
                    cl.ΕκτυπωσηΠαραστατικου(_id, False)
                End Using
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

#End Region

#Region " Λογιστικοποίηση "

    ''' <summary>
    ''' Returns True to block the save. For example, if posting is closed up to 31/03 and the
    ''' document is dated 15/03 (or 31/03), the message is shown and True is returned. An error
    ''' returns False, so the save is not blocked.
    ''' </summary>
    Private Function Ερώτηση_ΕχειΓίνειΛογιστικοποίηση_ΝαΜηνΑποθηκεύση() As Boolean

        Try

            If CL_appParams.ΛογιστικοποίησηΕως >= _ΗμερομηνίαΠαραστατικού Then
                MessageBox.Show($"Δεν επιτρέπονται αλλαγές. Εχει γίνει λογιστικοποίηση μέχρι τις {CL_appParams.ΛογιστικοποίησηΕως:d}")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True to block the save only when the document is printed and the user answers No. If
    ''' the check itself fails, the save goes ahead.
    ''' </summary>
    Private Function Ερώτηση_ΕπειδήΕίναιΕκτυπωμένο_ΝαΜηνΑποθηκεύση() As Boolean

        'Έλεγχος αν είναι Εκτυπωμένο το Παραστατικό
        Try

            If _Εκτυπωμένο Then

                If MessageBox.Show("Προσοχή στις αλλαγές. Είναι εκτυπωμένο.", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Return True
                Else
                    Return False 'Ναι προχώρα έστω και αν είναι εκτυπωμένο
                End If
            Else
                Return False ' Δεν είναι εκτυπωμένο, άρα μην ρωτήσεις τιποτα
            End If

        Catch ex As Exception
            Return False 'Αν δεν μπορώ να κανω τον έλεγχο τότε να προχωρήσει.
        End Try

    End Function

#End Region

#Region " Πρίν την Αποθηκευση γίνονται λογιστικοί Έλεγχοι"

    ''' <summary>
    ''' Returns True to allow the save. The checks run in a fixed order: the lock flag on the linked
    ''' ledger row, its final-article number, final articles dated after this document, and other
    ''' documents linked to this one. The first one that fails shows its message. Any exception also
    ''' returns False, which blocks the save.
    ''' </summary>
    Private Function ΠρινΑποθηκεύσει_ΛογιστικόςΕλεγχος() As Boolean

        Try
            ' The ledger row shares its id with the document GUID, so at most the first row of the
            ' first table is used by the two helpers below.
            Using dsLog As DataSet = CL_ExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα($"Select * from ΛογαριασμοίΕπικΚινήσεις where id = '{ΠαραστGUID.ToString}'")

                If ΦερεΔενΕπιτρέπεταιΤροποποίησηΤουΠηγαίουΠαραστατικού(dsLog) Then
                    MessageBox.Show("Δεν επιτρέπεται η τροποποίηση αυτού του παραστατικού. Το αντίστοιχο λογιστικό άρθρο του το έχει κλειδώσει.", "Σχέση με την λογιστική", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If ΦερεΛογιστικόΑρθροΕίναιΟριστικοποιημένο(dsLog) > 0 Then
                    MessageBox.Show("Δεν επιτρέπεται η τροποποίηση αυτού του παραστατικού. Το αντίστοιχο λογιστικό άρθρο είναι οριστικοποιημένο.", "Σχέση με την λογιστική", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

            End Using

            If Not ΛογΕπιτρέπεταιΝέοΑρθροΉΠαραστατικό() Then
                MessageBox.Show("Δεν επιτρέπεται να καταχωρηθεί το παραστατικό. Υπάρχουν οριστικά λογιστικά άρθρα μετά από αυτή την ημερομομηνία.", "Σχέση με την λογιστική", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If ΦέρεΣυνδεδεμένοΠαραστατικό_ΑνΕίναι() Then
                Dim strΣυνδεδεμένοΠαραστατικό As String = ""
                strΣυνδεδεμένοΠαραστατικό = ΦέρεΣυνδεδεμένοΠαραστατικό_Παραστατικό()
                MessageBox.Show("Δεν επιτρέπεται η τροποποίηση αυτού του παραστατικού διότι είναι συνδεδεμένο με το " & strΣυνδεδεμένοΠαραστατικό, "Σχέση με την λογιστική", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

#Region " Είναι Λογιστικοποιημένα"

    ''' <summary>
    ''' True only when the set exists, has a first table, and that table has at least one row.
    ''' </summary>
    Private Shared Function ΕλεγχοςΑν_ΥπαρχειΕστωΜιαΓραμμηΣεΠινακαΣεDataSet(ByVal dslog As DataSet) As Boolean

        Try
            If dslog Is Nothing Then Return False
            If dslog.Tables.Count > 0 Then
                If dslog.Tables(0).Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads the lock flag from the first ledger row. If the value cannot be turned into a Boolean,
    ''' for example a database null, the exception is caught and False is returned.
    ''' </summary>
    Private Shared Function ΦερεΔενΕπιτρέπεταιΤροποποίησηΤουΠηγαίουΠαραστατικού(ByVal dslog As DataSet) As Boolean

        Try

            If dslog Is Nothing Then Return False

            If ΕλεγχοςΑν_ΥπαρχειΕστωΜιαΓραμμηΣεΠινακαΣεDataSet(dslog) Then
                Return dslog.Tables(0).Rows(0)("ΔενΕπιτρέπεταιτροποποίησηΤουΠηγαίουΠαραστατικού")
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the final-article number of the first ledger row. It returns 0 when there is no row
    ''' or when the value cannot be read as an Integer. The caller treats any value above 0 as
    ''' finalized.
    ''' </summary>
    Private Shared Function ΦερεΛογιστικόΑρθροΕίναιΟριστικοποιημένο(ByVal dslog As DataSet) As Integer

        Try

            If dslog Is Nothing Then Return 0

            If ΕλεγχοςΑν_ΥπαρχειΕστωΜιαΓραμμηΣεΠινακαΣεDataSet(dslog) Then
                If dslog.Tables(0).Rows.Count >= 1 Then
                    Return dslog.Tables(0).Rows(0)("ΑΑΟριστικούΆρθρου")
                Else
                    Return 0
                End If
            Else
                Return 0

            End If

        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Takes the highest final-article number among ledger movements dated after the document date,
    ''' and isnull turns "no rows" into 0. If later movements carry numbers 0 and 7, the result is 7
    ''' and the save is refused. Only a result of 0 allows it.
    ''' </summary>
    Private Function ΛογΕπιτρέπεταιΝέοΑρθροΉΠαραστατικό() As Boolean

        Dim sSQL As String = "select isnull(max([ΑΑΟριστικούΆρθρου]),0) from [ΛογαριασμοίΕπικΚινήσεις] where [Ημερομηνία] > @Hm"

        Using clMs As New MDL_vartypes
            ' The date is put into the query as text formatted by SQL_Date, in place of @Hm. It is
            ' not sent as a command parameter.
            sSQL = sSQL.Replace("@Hm", clMs.SQL_Date(_ΗμερομηνίαΠαραστατικού))
        End Using

        Try
#Disable Warning BC42016 ' Τύπος μετατροπής "Object" σε "Integer".
            Dim iLogistikopoihmeno As Integer = CL_ExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sSQL, False, "0")
#Enable Warning BC42016 ' Τύπος μετατροπής "Object" σε "Integer".

            If iLogistikopoihmeno = 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Counts documents whose ΣυνδεδεμένοΠαραστGUID points at this document. One or more means it
    ''' is linked and may not be changed.
    ''' </summary>
    Private Function ΦέρεΣυνδεδεμένοΠαραστατικό_ΑνΕίναι() As Boolean

        Try
            Dim strGuidCode = ΠαραστGUID
            Dim sSQL = $"Select count(*) from Παραστατικά Where ΣυνδεδεμένοΠαραστGUID = '{strGuidCode.ToString}'"

            Dim iCount As Integer = CL_ExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sSQL, False, "0")
            If iCount > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the number of the first linked document for the message. It returns an empty string
    ''' when the query gives its default or fails.
    ''' </summary>
    Private Function ΦέρεΣυνδεδεμένοΠαραστατικό_Παραστατικό() As String

        Try
            Dim strGuidCode = ΠαραστGUID
            Dim sSQL = $"Select top 1 Παραστατικό from Παραστατικά Where ΣυνδεδεμένοΠαραστGUID = '{strGuidCode.ToString}'"

            Dim strReturn As String = ""
            strReturn = CL_ExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(sSQL, False, "")

            Return strReturn
        Catch ex As Exception
            Return ""
        End Try

    End Function

#End Region

#Region " Έλεγχοι και Υπολογισμοί"

    ''' <summary>
    ''' Returns True whenever both steps finish, so it only blocks the save on an exception.
    ''' </summary>
    Private Function ΠρινΑποθηκεύσει_ΕλεγχοςΤουΠαραστατικού() As Boolean

        'Ερωτήσεις πριν την αποθήκευση
        Try
            'Διόρθωση της ώρας αποστολής αν δεν υπάρχει ώρα δηλ. 00:00
            ΕλεγχοςΚαιΔιόρθωσηΩρας()

            'Επαναρίθμηση γραμμών από 1 ... έως
            ΕπαναρίθμησηΓραμμών()

            Return True
        Catch ex As Exception
            MsgBox("Πρόβλημα στην αποθήκευση του παραστατικού. (Ελεγχοι σωστής καταχώρησης)")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The dates are compared as full Date values, including the time part. The dispatch time is
    ''' moved up to now only when the dispatch start equals the document date and the stored time
    ''' has already passed.
    ''' </summary>
    Private Sub ΕλεγχοςΚαιΔιόρθωσηΩρας()
        If _ΗμερομηνίαΕναρξηςΑποστολής = _ΗμερομηνίαΠαραστατικού AndAlso _ΩραΑποστολής < Date.Now Then
            _ΩραΑποστολής = Date.Now
        End If
    End Sub

    ''' <summary>
    ''' Each total reads the second summary item (index 1) of its grid column and rounds it away
    ''' from zero to the configured decimals; for example, 2.345 at 2 decimals becomes 2.35. Each
    ''' total has its own Try, so one failing column shows its name and the others are still set.
    ''' The function always returns True.
    ''' </summary>
    Private Function ΒαλεΤιμεςΣυνόλωνΣτηνΕπικεφαλίδα() As Boolean

        Try
            Me._ΣυνολικήΠοσότητα = Math.Round(GridView1.Columns("Ποσότητα").SummaryItem.Collection.Item(1).SummaryValue, CL_appParams.ΔεκαδικάΠοσοτήτων, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            MsgBox("_ΣυνολικήΠοσότητα")
        End Try
        Try
            Me._ΚαθαρήΑξία = Math.Round(GridView1.Columns("Αξία").SummaryItem.Collection.Item(1).SummaryValue, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            MsgBox("_ΚαθαρήΑξία")
        End Try
        Try
            Me._ΑξίαΦΠΑ = Math.Round(GridView1.Columns("ΑξίαΦΠΑ").SummaryItem.Collection.Item(1).SummaryValue, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            MsgBox("_ΑξίαΦΠΑ")
        End Try
        Try
            Me._ΑξίαΚίνησηςΕιδών = Math.Round(GridView1.Columns("ΤελικήΑξία").SummaryItem.Collection.Item(1).SummaryValue, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            MsgBox("_ΑξίαΚίνησηςΕιδών")
        End Try
        Try
            ' A failure here is not shown; the withholding total is set to 0.
            Me._Κρατήσεις = Math.Round(GridView1.Columns("ΑξίαΚρατήσεων").SummaryItem.Collection.Item(1).SummaryValue, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            'Τα κατηγορίας παραστ.
            'Είναι 312.01 Δελτίο παραγωγής
            'Είναι 312.02 Δελτίο ανάλωσε
            'Και Ενν χρήση 310.... (Καινούριο για αυτή την τεχνική με το ίδιο Tablename και PK ωστε να τρέξει η αρίθμηση, κωδικός Stredhm
            'enn xrhsh
            'Ian υπάρχουν στο πεδίο Αξία Κρατήσεων Null
            _Κρατήσεις = 0
        End Try
        Try
            ' The payable amount is the final-value total minus the withholding column's default
            ' summary value. It then replaces the goods-movement value set above.
            Me._Πληρωτέο = Math.Round(GridView1.Columns("ΤελικήΑξία").SummaryItem.Collection.Item(1).SummaryValue - GridView1.Columns("ΑξίαΚρατήσεων").SummaryItem.SummaryValue, CL_appParams.ΔεκαδικάΑξιών, MidpointRounding.AwayFromZero)

            _ΑξίαΚίνησηςΕιδών = _Πληρωτέο


        Catch ex As Exception
            MsgBox("_Πληρωτέο")
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Walks the rows from last to first and writes position+1 into colΣειρά wherever it differs.
    ''' For example, stored values 1, 3, 4 become 1, 2, 3. A value that cannot be read counts as 0,
    ''' so that row is always rewritten.
    ''' </summary>
    Private Function ΕπαναρίθμησηΓραμμών() As Boolean

        Try

            Dim iΑριθμόςΚινήσεωςΤωρινόςPK As Integer = 0
            Dim iΑριθμόςΚινήσεως As Integer = 0
            For iFor = GridView1.RowCount - 1 To 0 Step -1

                Try
                    iΑριθμόςΚινήσεωςΤωρινόςPK = GridView1.GetRowCellValue(iFor, colΣειρά)
                Catch ex As Exception
                    iΑριθμόςΚινήσεωςΤωρινόςPK = 0
                End Try

                If iFor + 1 <> iΑριθμόςΚινήσεωςΤωρινόςPK Then
                    iΑριθμόςΚινήσεως = iFor + 1
                    GridView1.SetRowCellValue(iFor, colΣειρά, iΑριθμόςΚινήσεως)
                End If

            Next

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region

#End Region

#Region " Αρχικοποίηση Αρίθμησης Παραστατικού "
    ''' <summary>
    ''' Numbers the document only once. After _Αριθμημένο is set, later saves keep the number
    ''' already given. The number is always fetched fresh. The document code is always regenerated
    ''' under automatic numbering, but with manual numbering only when it is blank. A failure shows
    ''' a message and returns False.
    ''' </summary>
    Private Function ΕντάξειΜεΤηνΑρίθμηση() As Boolean

        Try
            With ΠαραστατικάBindingSource

                If Not _Αριθμημένο Then

                    Using CL As New ParastClassUtils(My.Settings.evteno2ConnectionString, _ΚωδικόςΠαραστατικούGUID, _id)

                        Dim AutoIncNumber As Boolean = CL_ParastParams.ΑυτόματηΑρίθμηση

                        _Αριθμός = CL.ΦερεΝέοςΑριθμόςΠαραστατικού(_ΚωδικόςΠαραστατικούGUID)
                        If AutoIncNumber Then
                            _Παραστατικό = CL.ΦερεΝεοΠαραστατικο(_ΚωδικόςΠαραστατικούGUID)
                        Else
                            If _Παραστατικό = "" Then _Παραστατικό = CL.ΦερεΝεοΠαραστατικο(_ΚωδικόςΠαραστατικούGUID)

                        End If

                        _Αριθμημένο = True

                    End Using

                End If

            End With

            Return True

        Catch ex As Exception
            MsgBox("Πρόβλημα στην αρίθμηση του παραστατικού")
            Return False
        End Try
    End Function


#End Region
End Class
