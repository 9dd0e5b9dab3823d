Partial Class xf_main
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents συνδεσηΕιδωνΠοσοτηταςNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδυασμοιΧαρακτηρισμωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents λισταΑπορριφθηκανNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents ληψηΠαραστατικωνNavBarGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents απεσταλμεναNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents ληψηNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents παραμετροιNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ελεγχοςΔιαβιβασμενωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδεσηMyDATANotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ΕμφάνισηToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ΤερματισμόςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents εναρξηΔιαβίβασηςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents παυσηΔιαβίβασηςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents συνδεσμοιNavBarGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents MenuStripDebug As System.Windows.Forms.MenuStrip
    Friend WithEvents ΕπιλογέςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadΈκδοσηςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ληψηΕκδοσηςNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents DownloadΈκδοσηςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ληψηΕκδοσηςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents εκδοσηButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents καταγραφηSimpleButton As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents αιτιολογησηΦΠΑΕιδωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδεσηΠαρακρατουμενωνΦορωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents ακυρωσηΒασειΜΑΡΚNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents dailyInvoicesReportNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδέσειςΒάσεωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents επωνυμιαTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents αποτυχιαΛηψηςΜΑΡΚNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItemlog As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents στελνειΟΥπολογιστηςButtonEdit As DevExpress.XtraEditors.ButtonEdit
End Class
