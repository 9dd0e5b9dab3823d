Imports DevExpress.XtraEditors.Repository
Imports FensaRo.Utils
Imports FensaRo.Utils.Printing
Imports GaltaRix.Params
Imports DevExpress.XtraEditors
Imports TortaVex
Imports ObdeLix.Synal
Imports ObdeLix.Synal.Πωλητέςtableadapter
Imports PelvaBex.evteno2DataSetΠαραστTableAdapters

Partial Public Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(442, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(442, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(464, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Σκοπός διακίνησης:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΑΠΧ_GUIDLayoutControlItem
        '
        Me.ΑΠΧ_GUIDLayoutControlItem.Control = Me.ΑΠΧ_GUIDLookUpEdit
        Me.ΑΠΧ_GUIDLayoutControlItem.CustomizationFormText = "Αποθήκη:"
        Me.ΑΠΧ_GUIDLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.ΑΠΧ_GUIDLayoutControlItem.MaxSize = New System.Drawing.Size(442, 24)
        Me.ΑΠΧ_GUIDLayoutControlItem.MinSize = New System.Drawing.Size(442, 24)
        Me.ΑΠΧ_GUIDLayoutControlItem.Name = "ΑΠΧ_GUIDLayoutControlItem"
        Me.ΑΠΧ_GUIDLayoutControlItem.Size = New System.Drawing.Size(464, 24)
        Me.ΑΠΧ_GUIDLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΑΠΧ_GUIDLayoutControlItem.Text = "Αποθήκη:"
        Me.ΑΠΧ_GUIDLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.ΑυτοκίνητοIDLookUpEdit
        Me.LayoutControlItem50.CustomizationFormText = "Μεταφ.μέσο μας:"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem50.MaxSize = New System.Drawing.Size(442, 24)
        Me.LayoutControlItem50.MinSize = New System.Drawing.Size(442, 24)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(464, 24)
        Me.LayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem50.Text = "Μεταφ.μέσο μας:"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΑρΚυκλΣυναλλLayoutControlItem
        '
        Me.ΑρΚυκλΣυναλλLayoutControlItem.Control = Me.ΑρΚυκλΣυναλλTextEdit
        Me.ΑρΚυκλΣυναλλLayoutControlItem.CustomizationFormText = "Μεταφ.μέσο του:"
        Me.ΑρΚυκλΣυναλλLayoutControlItem.Location = New System.Drawing.Point(0, 96)
        Me.ΑρΚυκλΣυναλλLayoutControlItem.MaxSize = New System.Drawing.Size(442, 24)
        Me.ΑρΚυκλΣυναλλLayoutControlItem.MinSize = New System.Drawing.Size(442, 24)
        Me.ΑρΚυκλΣυναλλLayoutControlItem.Name = "ΑρΚυκλΣυναλλLayoutControlItem"
        Me.ΑρΚυκλΣυναλλLayoutControlItem.Size = New System.Drawing.Size(464, 24)
        Me.ΑρΚυκλΣυναλλLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΑρΚυκλΣυναλλLayoutControlItem.Text = "Μεταφ.μέσο του:"
        Me.ΑρΚυκλΣυναλλLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΠαραλαβώνLayoutControlItem
        '
        Me.ΠαραλαβώνLayoutControlItem.Control = Me.ΠαραλαβώνTextEdit
        Me.ΠαραλαβώνLayoutControlItem.CustomizationFormText = "Παραλαβών:"
        Me.ΠαραλαβώνLayoutControlItem.Location = New System.Drawing.Point(0, 144)
        Me.ΠαραλαβώνLayoutControlItem.MaxSize = New System.Drawing.Size(442, 24)
        Me.ΠαραλαβώνLayoutControlItem.MinSize = New System.Drawing.Size(442, 24)
        Me.ΠαραλαβώνLayoutControlItem.Name = "ΠαραλαβώνLayoutControlItem"
        Me.ΠαραλαβώνLayoutControlItem.Size = New System.Drawing.Size(464, 24)
        Me.ΠαραλαβώνLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΠαραλαβώνLayoutControlItem.Text = "Παραλαβών:"
        Me.ΠαραλαβώνLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΕκδότηςLayoutControlItem
        '
        Me.ΕκδότηςLayoutControlItem.Control = Me.ΕκδότηςTextEdit
        Me.ΕκδότηςLayoutControlItem.CustomizationFormText = "Εκδότης:"
        Me.ΕκδότηςLayoutControlItem.Location = New System.Drawing.Point(0, 120)
        Me.ΕκδότηςLayoutControlItem.MaxSize = New System.Drawing.Size(442, 24)
        Me.ΕκδότηςLayoutControlItem.MinSize = New System.Drawing.Size(442, 24)
        Me.ΕκδότηςLayoutControlItem.Name = "ΕκδότηςLayoutControlItem"
        Me.ΕκδότηςLayoutControlItem.Size = New System.Drawing.Size(464, 24)
        Me.ΕκδότηςLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΕκδότηςLayoutControlItem.Text = "Εκδότης:"
        Me.ΕκδότηςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.διευθυνσηΠαραδButtonEdit
        Me.LayoutControlItem5.CustomizationFormText = "Διευθ.Παράδοσης:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(464, 24)
        Me.LayoutControlItem5.Text = "Διευθ.Παράδοσης:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(488, 381)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(556, 121)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'ΕπικεφαλίδαLayoutControlGroup
        '
        Me.ΕπικεφαλίδαLayoutControlGroup.CustomizationFormText = "Επικεφαλίδα"
        Me.ΕπικεφαλίδαLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem, Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem, Me.ΠωλητήςIDLayoutControlItem, Me.LayoutControlItem51, Me.ΠαρατήρησηLayoutControlItem, Me.ΤιμοκατάλογοςGUIDLayoutControlItem})
        Me.ΕπικεφαλίδαLayoutControlGroup.Location = New System.Drawing.Point(488, 0)
        Me.ΕπικεφαλίδαLayoutControlGroup.Name = "ΕπικεφαλίδαLayoutControlGroup"
        Me.ΕπικεφαλίδαLayoutControlGroup.Size = New System.Drawing.Size(556, 232)
        Me.ΕπικεφαλίδαLayoutControlGroup.Text = "Επικεφαλίδα"
        '
        'ΚατηγορίαΦΠΑGUIDLayoutControlItem
        '
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.Control = Me.ΚατηγορίαΦΠΑGUIDLookUpEdit
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.CustomizationFormText = "Κατηγορία ΦΠΑ:"
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.Location = New System.Drawing.Point(0, 93)
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.MaxSize = New System.Drawing.Size(347, 24)
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.MinSize = New System.Drawing.Size(347, 24)
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.Name = "ΚατηγορίαΦΠΑGUIDLayoutControlItem"
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.Size = New System.Drawing.Size(532, 24)
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.Text = "Κατηγορία ΦΠΑ:"
        Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΗμερομηνίαΕξόφλησηςLayoutControlItem
        '
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.Control = Me.ΗμερομηνίαΕξόφλησηςDateEdit
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.CustomizationFormText = "Ημ. Εξόφλησης:"
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.Location = New System.Drawing.Point(0, 69)
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.MaxSize = New System.Drawing.Size(347, 24)
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.MinSize = New System.Drawing.Size(347, 24)
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.Name = "ΗμερομηνίαΕξόφλησηςLayoutControlItem"
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.Size = New System.Drawing.Size(532, 24)
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.Text = "Ημ. Εξόφλησης:"
        Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΠωλητήςIDLayoutControlItem
        '
        Me.ΠωλητήςIDLayoutControlItem.Control = Me.ΠωλητήςIDLookUpEdit
        Me.ΠωλητήςIDLayoutControlItem.CustomizationFormText = "Πωλητής:"
        Me.ΠωλητήςIDLayoutControlItem.Location = New System.Drawing.Point(0, 117)
        Me.ΠωλητήςIDLayoutControlItem.MaxSize = New System.Drawing.Size(347, 24)
        Me.ΠωλητήςIDLayoutControlItem.MinSize = New System.Drawing.Size(347, 24)
        Me.ΠωλητήςIDLayoutControlItem.Name = "ΠωλητήςIDLayoutControlItem"
        Me.ΠωλητήςIDLayoutControlItem.Size = New System.Drawing.Size(532, 24)
        Me.ΠωλητήςIDLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΠωλητήςIDLayoutControlItem.Text = "Πωλητής:"
        Me.ΠωλητήςIDLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.ΣχετικάTextEdit
        Me.LayoutControlItem51.CustomizationFormText = "Σχετικά:"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 141)
        Me.LayoutControlItem51.MaxSize = New System.Drawing.Size(347, 24)
        Me.LayoutControlItem51.MinSize = New System.Drawing.Size(347, 24)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(532, 24)
        Me.LayoutControlItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem51.Text = "Σχετικά:"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΠαρατήρησηLayoutControlItem
        '
        Me.ΠαρατήρησηLayoutControlItem.Control = Me.ΠαρατήρησηTextEdit
        Me.ΠαρατήρησηLayoutControlItem.CustomizationFormText = "Παρατήρηση:"
        Me.ΠαρατήρησηLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.ΠαρατήρησηLayoutControlItem.MaxSize = New System.Drawing.Size(347, 69)
        Me.ΠαρατήρησηLayoutControlItem.MinSize = New System.Drawing.Size(347, 69)
        Me.ΠαρατήρησηLayoutControlItem.Name = "ΠαρατήρησηLayoutControlItem"
        Me.ΠαρατήρησηLayoutControlItem.Size = New System.Drawing.Size(532, 69)
        Me.ΠαρατήρησηLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΠαρατήρησηLayoutControlItem.Text = "Παρατήρηση:"
        Me.ΠαρατήρησηLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΤιμοκατάλογοςGUIDLayoutControlItem
        '
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.Control = Me.ΤιμοκατάλογοςGUIDLookUpEdit
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.CustomizationFormText = "Τιμοκατάλογος:"
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.Location = New System.Drawing.Point(0, 165)
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.MaxSize = New System.Drawing.Size(347, 24)
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.MinSize = New System.Drawing.Size(347, 24)
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.Name = "ΤιμοκατάλογοςGUIDLayoutControlItem"
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.Size = New System.Drawing.Size(532, 24)
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.Text = "Τιμοκατάλογος:"
        Me.ΤιμοκατάλογοςGUIDLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup18
        '
        Me.LayoutControlGroup18.CustomizationFormText = "Flags"
        Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem12, Me.LayoutControlItem9, Me.EmptySpaceItem4, Me.LayoutControlItem20, Me.LayoutControlItem13})
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 259)
        Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
        Me.LayoutControlGroup18.Size = New System.Drawing.Size(222, 208)
        Me.LayoutControlGroup18.Text = "Flags"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.ΕκτυπωμένοCheckEdit
        Me.LayoutControlItem17.CustomizationFormText = "Εκτυπωμένο:"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Εκτυπωμένο:"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ΣεΕκκρεμότηταCheckEdit
        Me.LayoutControlItem12.CustomizationFormText = "Σε Εκκρεμότητα:"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(128, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Σε Εκκρεμότητα:"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ΚλειδωμένοCheckEdit
        Me.LayoutControlItem9.CustomizationFormText = "Κλειδωμένο:"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(128, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Κλειδωμένο:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 119)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(198, 46)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.ΑριθμόςSpinEdit
        Me.LayoutControlItem20.CustomizationFormText = "Αριθμός:"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Αριθμός:"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ΑριθμημένοCheckEdit
        Me.LayoutControlItem13.CustomizationFormText = "Αριθμημένο"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(128, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Αριθμημένο:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΣυσκευασίαLayoutControlGroup
        '
        Me.ΣυσκευασίαLayoutControlGroup.CustomizationFormText = "Συσκευασία"
        Me.ΣυσκευασίαLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem52, Me.LayoutControlItem53, Me.LayoutControlItem54, Me.LayoutControlItem55, Me.EmptySpaceItem3})
        Me.ΣυσκευασίαLayoutControlGroup.Location = New System.Drawing.Point(488, 232)
        Me.ΣυσκευασίαLayoutControlGroup.Name = "ΣυσκευασίαLayoutControlGroup"
        Me.ΣυσκευασίαLayoutControlGroup.Size = New System.Drawing.Size(556, 149)
        Me.ΣυσκευασίαLayoutControlGroup.Text = "Συσκευασία"
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.ΣυσκευασίαKόλαTextEdit
        Me.LayoutControlItem52.CustomizationFormText = "Kόλα:"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem52.MaxSize = New System.Drawing.Size(224, 0)
        Me.LayoutControlItem52.MinSize = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(224, 27)
        Me.LayoutControlItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem52.Text = "Kόλα:"
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.ΣυσκευασίαΕίδοςTextEdit
        Me.LayoutControlItem53.CustomizationFormText = "Είδος:"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem53.MaxSize = New System.Drawing.Size(224, 0)
        Me.LayoutControlItem53.MinSize = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(224, 27)
        Me.LayoutControlItem53.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem53.Text = "Είδος:"
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.ΣυσκευασίαΠεριεχόμενοTextEdit
        Me.LayoutControlItem54.CustomizationFormText = "Περιεχόμενο:"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem54.MaxSize = New System.Drawing.Size(224, 0)
        Me.LayoutControlItem54.MinSize = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(224, 25)
        Me.LayoutControlItem54.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem54.Text = "Περιεχόμενο:"
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.ΣυσκευασίαPickingTextEdit
        Me.LayoutControlItem55.CustomizationFormText = "Κωδικός picking:"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 79)
        Me.LayoutControlItem55.MaxSize = New System.Drawing.Size(224, 0)
        Me.LayoutControlItem55.MinSize = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(224, 27)
        Me.LayoutControlItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem55.Text = "Κωδικός picking:"
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(224, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(308, 106)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup19
        '
        Me.LayoutControlGroup19.CustomizationFormText = "Ακυρωτικό"
        Me.LayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem47, Me.LayoutControlItem32, Me.LayoutControlItem11, Me.EmptySpaceItem7, Me.LayoutControlItem31, Me.EmptySpaceItem8})
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(222, 259)
        Me.LayoutControlGroup19.Name = "LayoutControlGroup19"
        Me.LayoutControlGroup19.Size = New System.Drawing.Size(266, 208)
        Me.LayoutControlGroup19.Text = "Ακυρωτικό"
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.ΑκυρωτικόΠαραστατικόTextEdit
        Me.LayoutControlItem47.CustomizationFormText = "Ακυρωτικό Παρ.:"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem47.MaxSize = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem47.MinSize = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem47.Text = "Ακυρωτικό Παρ.:"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.ΗμερομηνίαΑκυρωτικούDateEdit
        Me.LayoutControlItem32.CustomizationFormText = "Ημερομηνία Ακυρ.:"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "Ημερομηνία Ακυρ.:"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ΕίναιΑκυρωμένοCheckEdit
        Me.LayoutControlItem11.CustomizationFormText = "Είναι ακυρωμένο:"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Είναι ακυρωμένο:"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(232, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 141)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.ΑριθμόςΑκυρωτικούSpinEdit
        Me.LayoutControlItem31.CustomizationFormText = "Αριθμός Ακυρ.:"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(232, 34)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "Αριθμός Ακυρ.:"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(232, 59)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'ΑιτιολογίαLayoutControlGroup
        '
        Me.ΑιτιολογίαLayoutControlGroup.CustomizationFormText = "Αιτιολογία"
        Me.ΑιτιολογίαLayoutControlGroup.Location = New System.Drawing.Point(0, 235)
        Me.ΑιτιολογίαLayoutControlGroup.Name = "ΑιτιολογίαLayoutControlGroup"
        Me.ΑιτιολογίαLayoutControlGroup.Size = New System.Drawing.Size(488, 24)
        Me.ΑιτιολογίαLayoutControlGroup.Text = "Αιτιολογία"
        Me.ΑιτιολογίαLayoutControlGroup.TextVisible = False
        '
        'ΠαραστατικάTableAdapter
        '
        Me.ΠαραστατικάTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = PelvaBex.evteno2DataSetΠαραστTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΕίδηΑποθήκεςTableAdapter = Nothing
        Me.TableAdapterManager.ΚινήσειςΕιδώνTableAdapter = Me.ΚινήσειςΕιδώνTableAdapter
        Me.TableAdapterManager.ΠαραστατικάTableAdapter = Me.ΠαραστατικάTableAdapter
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter = Nothing
        Me.TableAdapterManager.ΣυναλλασσόμενοιTableAdapter = Nothing
        Me.TableAdapterManager.ΤρόποιΠληρωμήςTableAdapter = Nothing
        '
        'ΚινήσειςΕιδώνTableAdapter
        '
        Me.ΚινήσειςΕιδώνTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλΚατΦΠΑTableAdapter
        '
        Me.ΣυναλΚατΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'ΤρόποιΠληρωμήςTableAdapter
        '
        Me.ΤρόποιΠληρωμήςTableAdapter.ClearBeforeFill = True
        '
        'ΕίδηΑποθήκεςTableAdapter
        '
        Me.ΕίδηΑποθήκεςTableAdapter.ClearBeforeFill = True
        '
        'ΑυτοκίνηταTableAdapter
        '
        Me.ΑυτοκίνηταTableAdapter.ClearBeforeFill = True
        '
        'ΠωλητέςTableAdapter
        '
        Me.ΠωλητέςTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλλΕίδηΤιμοκΕπικTableAdapter
        '
        Me.ΣυναλλΕίδηΤιμοκΕπικTableAdapter.ClearBeforeFill = True
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.ΕπιλογέςDockPanel})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'ΕπιλογέςDockPanel
        '
        Me.ΕπιλογέςDockPanel.Controls.Add(Me.DockPanel1_Container)
        Me.ΕπιλογέςDockPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.ΕπιλογέςDockPanel.FloatSize = New System.Drawing.Size(200, 292)
        Me.ΕπιλογέςDockPanel.ID = New System.Guid("61114f2c-70ce-4cc5-932f-43f2d26df98e")
        Me.ΕπιλογέςDockPanel.Location = New System.Drawing.Point(1088, 0)
        Me.ΕπιλογέςDockPanel.Name = "ΕπιλογέςDockPanel"
        Me.ΕπιλογέςDockPanel.OriginalSize = New System.Drawing.Size(200, 200)
        Me.ΕπιλογέςDockPanel.Size = New System.Drawing.Size(200, 593)
        Me.ΕπιλογέςDockPanel.Text = "Επιλογές"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.NavBarControl1)
        Me.DockPanel1_Container.Controls.Add(Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(192, 566)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.ΟριστικοποίησηNavBarGroup
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.ΟριστικοποίησηNavBarGroup, Me.ΕίδηNavBarGroup, Me.ΕπιλογέςNavBarGroup, Me.NavBarGroup1})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.ΕισΜΤΑNavBarItem, Me.ΕισΤΤΑNavBarItem, Me.αμέτρηταNavBarItem, Me.ΟριστικοποίησηNavBarItem, Me.ΑναίρεσηNavBarItem, Me.ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 38)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 192
        Me.NavBarControl1.Size = New System.Drawing.Size(192, 287)
        Me.NavBarControl1.TabIndex = 0
        Me.NavBarControl1.Text = "NavBarControl1"
        Me.NavBarControl1.View = New DevExpress.XtraNavBar.ViewInfo.StandardSkinExplorerBarViewInfoRegistrator("DevExpress Style")
        '
        'ΟριστικοποίησηNavBarGroup
        '
        Me.ΟριστικοποίησηNavBarGroup.Caption = "Οριστικοποίηση"
        Me.ΟριστικοποίησηNavBarGroup.Expanded = True
        Me.ΟριστικοποίησηNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.ΟριστικοποίησηNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.ΑναίρεσηNavBarItem)})
        End Sub 
    End Class
