Imports DevExpress.XtraGrid.Columns

''' <summary>
''' The mapping of an evteno2 table to an AADE code table: a grid of the table's rows (description
''' read only) with its AADE-code column chosen from the code table, saved with the table's adapter.
''' "Συνδέσεις" opens the four kinds below.
''' </summary>
Public Class xf_ΣύνδεσηΚωδικώνΑΑΔΕ

    ''' <summary>
    ''' The fill action loads rows into the shared dataset, and the save action writes that dataset
    ''' back. Both stay Nothing when the designer constructor is used.
    ''' </summary>
    Private ReadOnly _γέμισε As Action(Of ΑΑΔΕ_πινακεςDataSet), _αποθήκευσε As Action(Of ΑΑΔΕ_πινακεςDataSet)
    ''' <summary>
    ''' _πίνακας and _κωδικοί name tables in the dataset. _στήλη is the column of _πίνακας that
    ''' holds the code, _περιγραφήΚωδικού is the column of the code table shown in the lookup, and
    ''' _στήλες lists the read-only columns placed before the code column.
    ''' </summary>
    Private ReadOnly _πίνακας As String, _στήλη As String, _κωδικοί As String, _περιγραφήΚωδικού As String, _στήλες As String()

    ''' <summary>For the designer only.</summary>
    Protected Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Because this constructor is protected, a working form comes only from a subclass that
    ''' supplies its table names and its fill and save actions.
    ''' </summary>
    Protected Sub New(τίτλος As String, πίνακας As String, στήλη As String, κωδικοί As String, περιγραφήΚωδικού As String, στήλες As String(),
                      γέμισε As Action(Of ΑΑΔΕ_πινακεςDataSet), αποθήκευσε As Action(Of ΑΑΔΕ_πινακεςDataSet))
        InitializeComponent()
        _πίνακας = πίνακας : _στήλη = στήλη : _κωδικοί = κωδικοί : _περιγραφήΚωδικού = περιγραφήΚωδικού : _στήλες = στήλες
        _γέμισε = γέμισε : _αποθήκευσε = αποθήκευσε
        Text = τίτλος
    End Sub

    Private Sub xf_ΣύνδεσηΚωδικώνΑΑΔΕ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A designer instance has no fill action, so loading leaves the grid unbound and adds no
        ' columns.
        If _γέμισε Is Nothing Then Exit Sub
        Try
            _γέμισε(ΑΑΔΕ_πινακεςDataSet)
            ' The lookup lists the rows of the code table and displays _περιγραφήΚωδικού. If the
            ' name is not in Tables, the data source is Nothing.
            RepositoryItemLookUpEditΚωδικός.DataSource = ΑΑΔΕ_πινακεςDataSet.Tables(_κωδικοί)
            RepositoryItemLookUpEditΚωδικός.DisplayMember = _περιγραφήΚωδικού
            GridControl1.DataSource = ΑΑΔΕ_πινακεςDataSet.Tables(_πίνακας)
            ' Descriptive columns are added in array order, and editing is turned off so they
            ' cannot be changed in the grid.
            For Each σ In _στήλες
                Dim c As GridColumn = GridView1.Columns.AddVisible(σ)
                c.OptionsColumn.AllowEdit = False
            Next
            ' The code column is added after the descriptive ones, so it shows to their right
            ' under a fixed caption, and it is edited through the lookup.
            Dim κ As GridColumn = GridView1.Columns.AddVisible(_στήλη, "Κωδικός ΑΑΔΕ")
            κ.ColumnEdit = RepositoryItemLookUpEditΚωδικός
            GridView1.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub αποθηκευσηSimpleButton_Click(sender As Object, e As EventArgs) Handles αποθηκευσηSimpleButton.Click
        Try
            ' Validate, CloseEditor and UpdateCurrentRow push the value still in an open cell
            ' editor into its DataRow. Without them, the last edit would not reach the save
            ' action.
            Validate()
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
            _αποθήκευσε(ΑΑΔΕ_πινακεςDataSet)
            ' The confirmation appears only if the save action returned without throwing.
            MessageBox.Show("Η αποθήκευση ολοκληρώθηκε.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class

''' <summary>Τρόποι πληρωμής → AADE payment methods (8.12).</summary>
Public Class xf_συνδεσηΤροπωνΠληρωμης
    Inherits xf_ΣύνδεσηΚωδικώνΑΑΔΕ
    Public Sub New()
        ' For example, the grid shows ΤρόποιΠληρωμής with Περιγραφή read-only, and
        ' ΑΑΔΕκωδικόςΤρόπουΠληρωμής is chosen from ΑΑΔΕΤρόποιΠληρωμής by its Περιγραφή.
        MyBase.New("Τρόπων πληρωμής", "ΤρόποιΠληρωμής", "ΑΑΔΕκωδικόςΤρόπουΠληρωμής", "ΑΑΔΕΤρόποιΠληρωμής", "Περιγραφή", {"Περιγραφή"},
                   Sub(ds)
                       ' The code table is filled before the mapped table, and each adapter is
                       ' disposed right after its Fill.
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΤρόποιΠληρωμήςTableAdapter : t.Fill(ds.ΑΑΔΕΤρόποιΠληρωμής) : End Using
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΤρόποιΠληρωμήςTableAdapter : t.Fill(ds.ΤρόποιΠληρωμής) : End Using
                   End Sub,
                   Sub(ds)
                       ' Only the mapped table is written back. The code table is only read.
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΤρόποιΠληρωμήςTableAdapter : t.Update(ds.ΤρόποιΠληρωμής) : End Using
                   End Sub)
    End Sub
End Class

''' <summary>Κλάσεις ΦΠΑ ειδών → reasons of VAT exemption (8.3).</summary>
Public Class xf_σύνδεσηΚλάσηςΦΠΑΕιδών
    Inherits xf_ΣύνδεσηΚωδικώνΑΑΔΕ
    Public Sub New()
        MyBase.New("Αιτιολόγηση ΦΠΑ ειδών", "ΕίδηΚλάσηΦΠΑ", "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", "ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ", "Περιγραφη", {"Περιγραφή"},
                   Sub(ds)
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑTableAdapter : t.Fill(ds.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ) : End Using
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕίδηΚλάσηΦΠΑTableAdapter : t.Fill(ds.ΕίδηΚλάσηΦΠΑ) : End Using
                   End Sub,
                   Sub(ds)
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕίδηΚλάσηΦΠΑTableAdapter : t.Update(ds.ΕίδηΚλάσηΦΠΑ) : End Using
                   End Sub)
    End Sub
End Class

''' <summary>Μονάδες μέτρησης ειδών → AADE kinds of quantity (8.13).</summary>
Public Class xf_ΣυνδεσηΕιδωνΠοσοτητας
    Inherits xf_ΣύνδεσηΚωδικώνΑΑΔΕ
    Public Sub New()
        ' Here the code column of ΕίδηΜονΜέτρ and the dataset's code table share the name
        ' ΑΑΔΕΕίδοςΠοσότητας.
        MyBase.New("Ειδών ποσότητας", "ΕίδηΜονΜέτρ", "ΑΑΔΕΕίδοςΠοσότητας", "ΑΑΔΕΕίδοςΠοσότητας", "Περιγραφή", {"Περιγραφή"},
                   Sub(ds)
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΕίδοςΠοσότηταςTableAdapter : t.Fill(ds.ΑΑΔΕΕίδοςΠοσότητας) : End Using
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕίδηΜονΜέτρTableAdapter : t.Fill(ds.ΕίδηΜονΜέτρ) : End Using
                   End Sub,
                   Sub(ds)
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕίδηΜονΜέτρTableAdapter : t.Update(ds.ΕίδηΜονΜέτρ) : End Using
                   End Sub)
    End Sub
End Class

''' <summary>Κρατήσεις → AADE withholding-tax categories (8.4).</summary>
Public Class xf_συνδεσηΚρατησεων
    Inherits xf_ΣύνδεσηΚωδικώνΑΑΔΕ
    Public Sub New()
        ' Two read-only columns, Περιγραφή and Ποσοστό, come before the code column, and the
        ' lookup displays ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρου.
        MyBase.New("Παρακρατούμενοι φόροι", "Κρατήσεις", "ΑΑΔΕΚωδικόςΚρατήσεων", "ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων", "ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρου", {"Περιγραφή", "Ποσοστό"},
                   Sub(ds)
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter : t.Fill(ds.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων) : End Using
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΚρατήσειςTableAdapter : t.Fill(ds.Κρατήσεις) : End Using
                   End Sub,
                   Sub(ds)
                       Using t As New ΑΑΔΕ_πινακεςDataSetTableAdapters.ΚρατήσειςTableAdapter : t.Update(ds.Κρατήσεις) : End Using
                   End Sub)
    End Sub
End Class
