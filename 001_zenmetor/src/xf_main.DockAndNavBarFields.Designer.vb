Partial Class xf_main
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents επιλογέςDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents επιλογεςΑποστοληςΠαραστNavBarGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents πινακεςNavBarGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents _8_01_ειδηΠαραστατικωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_02_κατηγοριεςΦΠΑNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_04_παρακρΦοροιNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_05_λοιποιΦοροιNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_06_συντελΧαρτοσημουNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_07_κατηγοριεςΤελωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_08_κατηγΧαρακτΕσοδωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_09_τυπουΧαρακΕσοδωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_10_κατηγΧαρακτΕξοδωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_11_τυπουΧαρακΕξοδωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_12_τροποιΠληρωμηςNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_13_ειδηΠοσοτητωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_14_σκοποιΔιακίνησηςNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_15_επισημανσειςNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents _8_16_ειδηΓραμμώνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents συνδεσειςNavBarGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents συνδεσηΣειρωνΠαραστNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents λισταΝαΑποσταλουνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents σύστημαNavBarGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents ελεγχοςΠινακωνNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδεσηΤροπωνΠληρωμηςNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδεσηΔηλωσηςΔιενεργειαςNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents τεχνικεςΠροδιαγραφεςNavBarItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents συνδεσηΚατηγοριωνΦΠΑNavBarItem As DevExpress.XtraNavBar.NavBarItem
End Class
