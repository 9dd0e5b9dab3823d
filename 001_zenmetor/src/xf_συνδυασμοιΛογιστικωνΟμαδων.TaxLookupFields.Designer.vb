Partial Class xf_συνδυασμοιΛογιστικωνΟμαδων
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet3 As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑTableAdapter
    Friend WithEvents colΑΑΔΕΚατηγορία As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΚρατήσεις As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΕπιβαρύνσεις As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΧαρτόσημο As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΤέλος As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditΚρατησεις As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditΕπιβαρυνσεις As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditΧαρτοσημο As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditΤελος As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter
    Friend WithEvents ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter
    Friend WithEvents ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter
    Friend WithEvents ΑΑΔΕΚατηγορίαΤελώνBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΚατηγορίαΤελώνTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΤελώνTableAdapter
    Friend WithEvents colΑΑΔΕΧαρακτηρισμός2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕτύποςΓραμμής As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditΤύποςΓραμμής As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents idTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastUpdateDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ItemForid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForLastUpdate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΚατηγορίαΦορολογίαςGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΑΑΔΕΧαρακτηρισμόςLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit As DevExpress.XtraEditors.LookUpEdit
End Class
