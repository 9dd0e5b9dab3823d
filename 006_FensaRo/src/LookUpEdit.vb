Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Globalization
Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Helpers that fill a DevExpress LookUpEdit. The class holds no resources, so Dispose only records
''' that it ran.
''' </summary>
Public Class LookUpEdit
    Implements IDisposable

    ''' <summary>
    ''' Μόνο για Integer Value όχι για String.
    ''' Το DisplayMember και το ValueMember είναι το i
    ''' </summary>
    ''' <param name="ΠίνακαςΤιμών">Οριζει το ΠίνακαSTR</param>
    ''' <param name="ΞεκινάειΑπό_0">Ορίζει αν ξεκινάει από το 0 ή από το 1</param>
    ''' <param name="MyLookUpEdit">ΟρίζειΤοΓνώστοΜαςLookUpEdit</param>
    Sub ΓέμισεLookUpEdit_ΑπόSTRarray_DisplayMemberID(ByVal ΠίνακαςΤιμών As String(), ByVal ΞεκινάειΑπό_0 As Boolean, ByVal MyLookUpEdit As DevExpress.XtraEditors.LookUpEdit)
        ' Δημιουργούμε τα Headers του DataTable
        Dim table As New DataTable()
        table.Columns.Add("id", GetType(Integer))
        table.Columns.Add("Περιγραφή", GetType(String))
        Dim i As Integer

        ' When this is False, array element 0 is skipped and ids start at 1, so an id always
        ' equals the array index of its text. Example: {"x","A","B"} with False gives rows (1,"A")
        ' and (2,"B"). An array of one element then gives no rows.
        If ΞεκινάειΑπό_0 = True Then
            'Προσθέτουμε Dynamic γραμμές στο DataTable που θα είναι το Datasource του Repository
            For i = 0 To ΠίνακαςΤιμών.Length - 1
                table.Rows.Add(i, ΠίνακαςΤιμών(i))
            Next
        Else
            'Προσθέτουμε Dynamic γραμμές στο DataTable που θα είναι το Datasource του Repository
            For i = 1 To ΠίνακαςΤιμών.Length - 1
                table.Rows.Add(i, ΠίνακαςΤιμών(i))
            Next
        End If


        MyLookUpEdit.Properties.DataSource = table
        ' Both members point at "id", so the box shows and returns the index number, not the text.
        MyLookUpEdit.Properties.DisplayMember = "id"
        MyLookUpEdit.Properties.ValueMember = "id"


    End Sub
    ''' <summary>
    ''' Για Όλους τους Τύπους Value
    ''' Το DisplayMember είναι το Περιγραφή
    ''' και το ValueMember είναι το ID  - Υποχρεωτικά
    ''' </summary>
    ''' <param name="ΠίνακαςΤιμών">Οριζει το ΠίνακαSTR</param>
    ''' <param name="ΞεκινάειΑπό_0">Ορίζει αν ξεκινάει από το 0 ή από το 1</param>
    ''' <param name="MyLookUpEdit">ΟρίζειΤοΓνώστοΜαςLookUpEdit</param>
    Sub ΓέμισεLookUpEdit_ΑπόSTRarray_DisplayMemberΠεριγραφή(ByVal ΠίνακαςΤιμών As String(), ByVal ΞεκινάειΑπό_0 As Boolean, ByVal MyLookUpEdit As DevExpress.XtraEditors.LookUpEdit)

        Dim table As New DataTable()
        table.Columns.Add("id", GetType(Integer))
        table.Columns.Add("Περιγραφή", GetType(String))
        Dim i As Integer

        If ΞεκινάειΑπό_0 = True Then
            'Προσθέτουμε Dynamic γραμμές στο DataTable που θα είναι το Datasource του Repository
            For i = 0 To ΠίνακαςΤιμών.Length - 1
                table.Rows.Add(i, ΠίνακαςΤιμών(i))
            Next
        Else
            'Προσθέτουμε Dynamic γραμμές στο DataTable που θα είναι το Datasource του Repository
            For i = 1 To ΠίνακαςΤιμών.Length - 1
                table.Rows.Add(i, ΠίνακαςΤιμών(i))
            Next

        End If


        MyLookUpEdit.Properties.DataSource = table
        ' The box shows the text but EditValue is the Integer index, so duplicate texts still get
        ' distinct values.
        MyLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        MyLookUpEdit.Properties.ValueMember = "id"

    End Sub

    ''' <summary>
    ''' SQLcommandText = "select per_id as Κωδικός, pername as Επωνυμία from ΕΤΑΙΡΕΙΑ" ,
    '''   showHeader = False , - False
    '''   showFooter = False - False
    ''' </summary>
    ''' <param name="myLookUpEdit">Οριζει το Lookupedit</param>
    ''' <param name="Evteno2ConnStr">Ορίζει το connStr </param>
    ''' <param name="SQLcommandText">Ορίζει το SQLcommand</param>
    ''' <param name="showHeader">Ορίζει ΑνΘαΔειχθεί Το Header</param>
    ''' <param name="showFooter">Ορίζει ΑνΘαΔειχθεί Το Footer</param>
    ''' <param name="ΑνενεργόDropDown">Ορίζει ΑνΘαΑπενεργοποιηθεί Το DropDown</param>
    Sub ΓέμισεLookUpEdit_ΑπόSQL(ByVal myLookUpEdit As DevExpress.XtraEditors.LookUpEdit, ByVal Evteno2ConnStr As String, ByVal SQLcommandText As String, ByVal showHeader As Boolean, ByVal showFooter As Boolean, Optional ΑνενεργόDropDown As Boolean = False)

        Dim EvtenoConnstr As String = Evteno2ConnStr

        ' Fill opens and closes the connection itself, so no connection object is kept.
        Dim sqlAdapter As New System.Data.SqlClient.SqlDataAdapter(SQLcommandText,
            EvtenoConnstr)

        Dim dtSQL As New DataTable
        ' Invariant culture keeps sorting and filtering of the table independent of the machine's
        ' regional settings.
        dtSQL.Locale = CultureInfo.InvariantCulture

        Dim bsSQL As BindingSource

        sqlAdapter.Fill(dtSQL)
        Dim bsPolicy2 = New BindingSource()
        bsPolicy2.DataSource = dtSQL
        bsSQL = bsPolicy2

        ' Clearing first keeps repeated calls from piling up columns from an earlier query.
        myLookUpEdit.Properties.Columns.Clear()
        myLookUpEdit.Properties.DataSource = bsSQL
        ' The query's first column becomes the value and its second the display text. A query with
        ' fewer than two columns throws here, and the exception reaches the caller because this
        ' method has no Try.
        myLookUpEdit.Properties.ValueMember = dtSQL.Columns(0).ColumnName
        myLookUpEdit.Properties.DisplayMember = dtSQL.Columns(1).ColumnName

        Dim iCol As Integer
        For iCol = 0 To dtSQL.Columns.Count - 1

            myLookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(dtSQL.Columns(iCol).ColumnName))

        Next iCol

        For iCol = 0 To dtSQL.Columns.Count - 1

            ' Guid columns stay in the data and can still be the value column, but are hidden in
            ' the popup.
            If dtSQL.Columns(iCol).DataType = System.Type.GetType("System.Guid") Then

                Dim fieldName As String

                fieldName = dtSQL.Columns(iCol).ColumnName

                myLookUpEdit.Properties.Columns(fieldName).Visible = False
            End If
        Next iCol
        ' With an empty NullText, no selection shows a blank box.
        myLookUpEdit.Properties.NullText = ""


        myLookUpEdit.Properties.ShowHeader = showHeader
        myLookUpEdit.Properties.ShowFooter = showFooter

        ΒελτιστοΠληθοςΓραμμων(myLookUpEdit, dtSQL)

        ΒελτιστοΠλατοςΣτηλωνΚαιΤουPopup(myLookUpEdit)

        If ΑνενεργόDropDown = True Then

            myLookUpEdit.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
            ' The cast holds because the properties of a LookUpEdit are a
            ' RepositoryItemButtonEdit. Hiding the first button together with ShowDropDown.Never
            ' leaves no way to open the list.
            CType(myLookUpEdit.Properties, RepositoryItemButtonEdit).Buttons(0).Visible = False
        End If
    End Sub
    Sub ΓέμισεLookUpEdit_ΑπόDataTable(ByVal MyLookUpEdit As DevExpress.XtraEditors.LookUpEdit,
                                     ByVal dt As DataTable,
                                     ByVal ValueMemb As String,
                                     ByVal DisplayMemb As String,
                                     ByVal DropDownRows As Integer)

        Dim bsSQL As BindingSource

        Dim bsPolicy2 = New BindingSource()
        bsPolicy2.DataSource = dt
        bsSQL = bsPolicy2

        MyLookUpEdit.Properties.Columns.Clear()
        MyLookUpEdit.Properties.DataSource = bsSQL
        MyLookUpEdit.Properties.DisplayMember = DisplayMemb
        MyLookUpEdit.Properties.ValueMember = ValueMemb
        ' The row-count step called below always replaces this value with the table's row count
        ' capped at 10.
        MyLookUpEdit.Properties.DropDownRows = DropDownRows
        MyLookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(DisplayMemb))

        MyLookUpEdit.Properties.NullText = ""
        'Εδώ τρέχουμε το Function για να βρούμε τις Κατάλληλες τοποθετήσεις 

        ΒελτιστοΠληθοςΓραμμων(MyLookUpEdit, dt)
        ΒελτιστοΠλατοςΣτηλωνΚαιΤουPopup(MyLookUpEdit)

    End Sub
    Sub ΒελτιστοΠλατοςΣτηλωνΚαιΤουPopup(ByVal MyLookUpEdit As DevExpress.XtraEditors.LookUpEdit)

        Try

            With MyLookUpEdit

                'Για να βγάλεις το Best Fit σου γυρνάει Τελείως Διαφορετικά Αποτελέσματα απ'αυτα που βλέπουμε
                ' Γιαυτο βγάζουμε την στήλη κλειστή και είναι πολύ επηρρεάσιμο.
                'Κοιτάς σε ποια στήλη είναι η πλατύτερη γραμμή και τα βγάζουμε εντελώς όσο σύστασαν οι DEvexpress
                .Properties.BestFit()
                'τώρα παίρνουμε το loop για το Popup
                Dim τελικώς As Integer = 0
                For Each c As DevExpress.XtraEditors.Controls.LookUpColumnInfo In .Properties.Columns
                    τελικώς += c.Width
                Next

                ' Example: columns of 80 and 120 after BestFit give a PopupWidth of 204. Errors
                ' are shown in a message box and not rethrown.
                .Properties.PopupWidth = τελικώς + 4

            End With

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Ορίζει το Το DropDownRows στο ΜΕΓΙΣΤΟ 10
    ''' </summary>
    Shared Sub ΒελτιστοΠληθοςΓραμμων(ByVal MyLookUpEdit As DevExpress.XtraEditors.LookUpEdit, ByVal tb As DataTable)
        ' Example: 25 rows give 10 visible rows, 3 rows give 3, and an empty table gives 0.
        If tb.Rows.Count > 10 Then
            MyLookUpEdit.Properties.DropDownRows = 10
        Else
            MyLookUpEdit.Properties.DropDownRows = tb.Rows.Count


        End If
    End Sub
    ''' <summary>
    ''' ΦέρεΠεριεχόμενοΕπιλεγμένηςΓράμμηςΆλληςΣτήλης(ByVal MyLookUpEdit, "ChargeBroker_id") -> Object το οποίο θα πばήσει να ελεγθεί για Cast
    ''' </summary>
    ''' <param name="MyLookUpEdit">Ορίζει το ΓνωστόLookupEdit</param>
    ''' <param name="ΟνομαΠεδίου">Ορίζει το ΟνομαΠεδίου από το οποίο θα πάρει το περιεχόμενο</param>
    Function ΦέρεΠεριεχόμενοΕπιλεγμένηςΓράμμηςΆλληςΣτήλης(ByVal MyLookUpEdit As DevExpress.XtraEditors.LookUpEdit, ByVal ΟνομαΠεδίου As String) As Object

        ' Returns Nothing on any failure, such as no current selection, an EditValue with no
        ' matching row, or an unknown field name. A database null comes back as DBNull.Value, not
        ' Nothing. The cast needs rows that are DataRowView, so the DataSource must be a DataTable
        ' or a BindingSource over one.
        Try
            'Παίρνουμε το DataRowView από το EditValue που είναι o ValueMember ο Οποίος καθορίστηκε στο DataSource και θα 
            'αποτελεί και το Επιστρεφόμενο Αντικείμενο της Μεθόδου που θα καλούμε
            Dim drv As DataRowView = CType(MyLookUpEdit.Properties.GetDataSourceRowByKeyValue(MyLookUpEdit.EditValue), DataRowView)
            'Καθορίζουμε την DataRowView και παίρνουμε την τιμή του Πεδίου που αντιστοιχεί από àλλη Στήλη
            Dim y = drv.Item(ΟνομαΠεδίου)
            Return y
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

#Region "IDisposable Support"
    ''' <summary>
    ''' Set on the first Dispose so later calls do nothing.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then

            End If

        End If
        Me.disposedValue = True
    End Sub



    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' There is no finalizer here; the call keeps the standard pattern for subclasses.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
