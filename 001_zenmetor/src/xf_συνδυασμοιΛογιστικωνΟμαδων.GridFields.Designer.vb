Partial Class xf_συνδυασμοιΛογιστικωνΟμαδων
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents αποθηκευσηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents εκτυπωσηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter
    Friend WithEvents TableAdapterManager As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastUpdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕιδώνΛογιστικήΟμάδαGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΚατηγορίαΦορολογίαςGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΜοντέλοΣύνδεσηςΓΛGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕκωδικόςΠαραστατικού As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΧαρακτηρισμός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditΚατηγοριαΦορολογιας As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditΜοντελοΣυνδεσης As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditΑΑΔΕΚωδικοςΠαραστατικου As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditΑΑΔΕΚατηγορίαΕσοδωΕξοδων As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditΑΑΔΕΤυποςΧαρακτηρισμουΕσοδωνΕξοδων As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΕιδώνΛογιστικήΟμάδαBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕιδώνΛογιστικήΟμάδαTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕιδώνΛογιστικήΟμάδαTableAdapter
    Friend WithEvents ΣυναλΚατΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλΚατΦΠΑTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter
    Friend WithEvents ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter
    Friend WithEvents RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕ3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet1 As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΑΑΔΕΕίδηΠαραστατικώνBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΕίδηΠαραστατικώνTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet2 As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter
    Friend WithEvents colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΧαρακτηρισμός_Κωδικός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΚατηγορία_Κωδικός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ As DevExpress.XtraGrid.Columns.GridColumn
End Class
