Partial Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        EmptySpaceItem10.Name = "EmptySpaceItem10"
        EmptySpaceItem10.Size = New System.Drawing.Size(548, 24)
        EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem10.Text = "EmptySpaceItem10"
        EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup2
        '
        TabbedControlGroup2.CustomizationFormText = "TabbedControlGroup2"
        TabbedControlGroup2.Location = New System.Drawing.Point(0, 72)
        TabbedControlGroup2.Name = "TabbedControlGroup2"
        TabbedControlGroup2.SelectedTabPage = ΓραμμέςLayoutControlGroup
        TabbedControlGroup2.SelectedTabPageIndex = 0
        TabbedControlGroup2.Size = New System.Drawing.Size(1044, 430)
        TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΓραμμέςLayoutControlGroup, ΛεπτομέριεςLayoutControlGroup, ΕλεύθεραΠεδίαLayoutControlGroup})
        TabbedControlGroup2.Text = "TabbedControlGroup2"
        '
        'ΓραμμέςLayoutControlGroup
        '
        ΓραμμέςLayoutControlGroup.CustomizationFormText = "Γραμμές"
        ΓραμμέςLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        ΓραμμέςLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        ΓραμμέςLayoutControlGroup.Name = "ΓραμμέςLayoutControlGroup"
        ΓραμμέςLayoutControlGroup.Size = New System.Drawing.Size(1020, 384)
        ΓραμμέςLayoutControlGroup.Text = "Γραμμές"
        '
        'LayoutControlItem1
        '
        LayoutControlItem1.Control = Me.ΚινήσειςΕιδώνGridControl
        LayoutControlItem1.CustomizationFormText = "ΓραμμέςΕιδών"
        LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New System.Drawing.Size(1020, 384)
        LayoutControlItem1.Text = "LayoutControlItem1"
        LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem1.TextToControlDistance = 0
        LayoutControlItem1.TextVisible = False
        '
        'ΛεπτομέριεςLayoutControlGroup
        '
        ΛεπτομέριεςLayoutControlGroup.CustomizationFormText = "Λεπτομέριες"
        ΛεπτομέριεςLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΠοσότηταLayoutControlGroup, ΜονΜετρLayoutControlGroup, LayoutControlGroup7, ΤιμήLayoutControlGroup, ΒάροςLayoutControlGroup, ΑξίαLayoutControlGroup, ΕκπτωσηLayoutControlGroup, LayoutControlItem15, LayoutControlItem16})
        ΛεπτομέριεςLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        ΛεπτομέριεςLayoutControlGroup.Name = "ΛεπτομέριεςLayoutControlGroup"
        ΛεπτομέριεςLayoutControlGroup.Size = New System.Drawing.Size(1020, 384)
        ΛεπτομέριεςLayoutControlGroup.Text = "Λεπτομέριες"
        '
        'ΠοσότηταLayoutControlGroup
        '
        ΠοσότηταLayoutControlGroup.CustomizationFormText = "Ποσότητες"
        ΠοσότηταLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΠοσότηταLayoutControlItem, ΕναλλΜΜLayoutControlItem})
        ΠοσότηταLayoutControlGroup.Location = New System.Drawing.Point(0, 24)
        ΠοσότηταLayoutControlGroup.Name = "ΠοσότηταLayoutControlGroup"
        ΠοσότηταLayoutControlGroup.Size = New System.Drawing.Size(272, 91)
        ΠοσότηταLayoutControlGroup.Text = "Ποσότητα"
        '
        'ΠοσότηταLayoutControlItem
        '
        ΠοσότηταLayoutControlItem.Control = Me.ΠοσότηταTextEdit
        ΠοσότηταLayoutControlItem.CustomizationFormText = "Ποσότητα:"
        ΠοσότηταLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        ΠοσότηταLayoutControlItem.MaxSize = New System.Drawing.Size(248, 24)
        ΠοσότηταLayoutControlItem.MinSize = New System.Drawing.Size(248, 24)
        ΠοσότηταLayoutControlItem.Name = "ΠοσότηταLayoutControlItem"
        ΠοσότηταLayoutControlItem.Size = New System.Drawing.Size(248, 24)
        ΠοσότηταLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ΠοσότηταLayoutControlItem.Text = "Ποσότητα:"
        ΠοσότηταLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΕναλλΜΜLayoutControlItem
        '
        ΕναλλΜΜLayoutControlItem.Control = Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit
        ΕναλλΜΜLayoutControlItem.CustomizationFormText = "Ποσότητα Μονάδα Μέτρησης:"
        ΕναλλΜΜLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        ΕναλλΜΜLayoutControlItem.Name = "ΕναλλΜΜLayoutControlItem"
        ΕναλλΜΜLayoutControlItem.Size = New System.Drawing.Size(248, 24)
        ΕναλλΜΜLayoutControlItem.Text = "Ποσότητα Εναλ.Μ/Μ:"
        ΕναλλΜΜLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΜονΜετρLayoutControlGroup
        '
        ΜονΜετρLayoutControlGroup.CustomizationFormText = "Εναλ.Μ/Μ"
        ΜονΜετρLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΑναλογίαLayoutControlItem, ΜονΜετρησηςLayoutControlItem})
        ΜονΜετρLayoutControlGroup.Location = New System.Drawing.Point(0, 115)
        ΜονΜετρLayoutControlGroup.Name = "ΜονΜετρLayoutControlGroup"
        ΜονΜετρLayoutControlGroup.Size = New System.Drawing.Size(272, 91)
        ΜονΜετρLayoutControlGroup.Text = "Μονάδα μέτρησης"
        '
        'ΑναλογίαLayoutControlItem
        '
        ΑναλογίαLayoutControlItem.Control = Me.ΑναλογίαΜονΜέτρησηςTextEdit
        ΑναλογίαLayoutControlItem.CustomizationFormText = "Αναλογία Μον Μέτρησης:"
        ΑναλογίαLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        ΑναλογίαLayoutControlItem.Name = "ΑναλογίαLayoutControlItem"
        ΑναλογίαLayoutControlItem.Size = New System.Drawing.Size(248, 24)
        ΑναλογίαLayoutControlItem.Text = "Αναλογία:"
        ΑναλογίαLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΜονΜετρησηςLayoutControlItem
        '
        ΜονΜετρησηςLayoutControlItem.Control = Me.ΠεριγραφήΜονΜέτρησηςButtonEdit
        ΜονΜετρησηςLayoutControlItem.CustomizationFormText = "Μον Μέτρησης:"
        ΜονΜετρησηςLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        ΜονΜετρησηςLayoutControlItem.Name = "ΜονΜετρησηςLayoutControlItem"
        ΜονΜετρησηςLayoutControlItem.Size = New System.Drawing.Size(248, 24)
        ΜονΜετρησηςLayoutControlItem.Text = "Μον Μέτρησης:"
        ΜονΜετρησηςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup7
        '
        LayoutControlGroup7.CustomizationFormText = "Σχόλιο γραμμής"
        LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem8, EmptySpaceItem2})
        LayoutControlGroup7.Location = New System.Drawing.Point(808, 24)
        LayoutControlGroup7.Name = "LayoutControlGroup7"
        LayoutControlGroup7.Size = New System.Drawing.Size(212, 360)
        LayoutControlGroup7.Text = "Σχόλιο γραμμής"
        '
        'LayoutControlItem8
        '
        LayoutControlItem8.Control = Me.ΣχόλιοMemoEdit
        LayoutControlItem8.CustomizationFormText = "Σχόλιο:"
        LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New System.Drawing.Size(188, 145)
        LayoutControlItem8.Text = "Σχόλιο:"
        LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem8.TextToControlDistance = 0
        LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem2
        '
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        EmptySpaceItem2.Location = New System.Drawing.Point(0, 145)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New System.Drawing.Size(188, 172)
        EmptySpaceItem2.Text = "EmptySpaceItem2"
        EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ΤιμήLayoutControlGroup
        '
        ΤιμήLayoutControlGroup.CustomizationFormText = "Τιμές"
        ΤιμήLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΤιμήLayoutControlItem, ΤιμήΜΜLayoutControlItem})
        ΤιμήLayoutControlGroup.Location = New System.Drawing.Point(272, 24)
        ΤιμήLayoutControlGroup.Name = "ΤιμήLayoutControlGroup"
        ΤιμήLayoutControlGroup.Size = New System.Drawing.Size(267, 91)
        ΤιμήLayoutControlGroup.Text = "Τιμή"
        '
        'ΤιμήLayoutControlItem
        '
        ΤιμήLayoutControlItem.Control = Me.ΤιμήTextEdit
        ΤιμήLayoutControlItem.CustomizationFormText = "Τιμή:"
        ΤιμήLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        ΤιμήLayoutControlItem.Name = "ΤιμήLayoutControlItem"
        ΤιμήLayoutControlItem.Size = New System.Drawing.Size(243, 24)
        ΤιμήLayoutControlItem.Text = "Τιμή:"
        ΤιμήLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΤιμήΜΜLayoutControlItem
        '
        ΤιμήΜΜLayoutControlItem.Control = Me.ΤιμήΜονΜέτρησηςTextEdit
        ΤιμήΜΜLayoutControlItem.CustomizationFormText = "Τιμή Μον Μέτρησης:"
        ΤιμήΜΜLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        ΤιμήΜΜLayoutControlItem.MaxSize = New System.Drawing.Size(0, 24)
        ΤιμήΜΜLayoutControlItem.MinSize = New System.Drawing.Size(159, 24)
        ΤιμήΜΜLayoutControlItem.Name = "ΤιμήΜΜLayoutControlItem"
        ΤιμήΜΜLayoutControlItem.Size = New System.Drawing.Size(243, 24)
        ΤιμήΜΜLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ΤιμήΜΜLayoutControlItem.Text = "Τιμή Μ/Μ:"
        ΤιμήΜΜLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΒάροςLayoutControlGroup
        '
        ΒάροςLayoutControlGroup.CustomizationFormText = "Βάρη"
        ΒάροςLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΣυνΚαθαρόΒάροςLayoutControlItem, ΣυνΜικτόΒάροςLayoutControlItem, ΚαθαροΒάροςΚιβωτίουLayoutControlItem, ΜικτόΒάροςΚιβωτίουLayoutControlItem})
        ΒάροςLayoutControlGroup.Location = New System.Drawing.Point(0, 206)
        ΒάροςLayoutControlGroup.Name = "ΒάροςLayoutControlGroup"
        ΒάροςLayoutControlGroup.Size = New System.Drawing.Size(272, 178)
        ΒάροςLayoutControlGroup.Text = "Βάρος"
        '
        'ΣυνΚαθαρόΒάροςLayoutControlItem
        '
        ΣυνΚαθαρόΒάροςLayoutControlItem.Control = Me.ΣυνΚαθαρόΒάροςTextEdit
        ΣυνΚαθαρόΒάροςLayoutControlItem.CustomizationFormText = "Συν Καθαρό Βάρος:"
        ΣυνΚαθαρόΒάροςLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        ΣυνΚαθαρόΒάροςLayoutControlItem.Name = "ΣυνΚαθαρόΒάροςLayoutControlItem"
        ΣυνΚαθαρόΒάροςLayoutControlItem.Size = New System.Drawing.Size(248, 24)
        ΣυνΚαθαρόΒάροςLayoutControlItem.Text = "Συν Καθαρό Βάρος:"
        ΣυνΚαθαρόΒάροςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΣυνΜικτόΒάροςLayoutControlItem
        '
        ΣυνΜικτόΒάροςLayoutControlItem.Control = Me.ΣυνΜικτόΒάροςTextEdit
        ΣυνΜικτόΒάροςLayoutControlItem.CustomizationFormText = "Συν Μικτό Βάρος:"
        ΣυνΜικτόΒάροςLayoutControlItem.Location = New System.Drawing.Point(0, 72)
        ΣυνΜικτόΒάροςLayoutControlItem.Name = "ΣυνΜικτόΒάροςLayoutControlItem"
        ΣυνΜικτόΒάροςLayoutControlItem.Size = New System.Drawing.Size(248, 63)
        ΣυνΜικτόΒάροςLayoutControlItem.Text = "Συν Μικτό Βάρος:"
        ΣυνΜικτόΒάροςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΚαθαροΒάροςΚιβωτίουLayoutControlItem
        '
        ΚαθαροΒάροςΚιβωτίουLayoutControlItem.Control = Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit
        ΚαθαροΒάροςΚιβωτίουLayoutControlItem.CustomizationFormText = "Συν Καθαρό Βάρος Κιβωτίου:"
        ΚαθαροΒάροςΚιβωτίουLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        ΚαθαροΒάροςΚιβωτίουLayoutControlItem.Name = "ΚαθαροΒάροςΚιβωτίουLayoutControlItem"
        ΚαθαροΒάροςΚιβωτίουLayoutControlItem.Size = New System.Drawing.Size(248, 24)
        ΚαθαροΒάροςΚιβωτίουLayoutControlItem.Text = "Καθ.βάρος κιβωτίου:"
        ΚαθαροΒάροςΚιβωτίουLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΜικτόΒάροςΚιβωτίουLayoutControlItem
        '
        ΜικτόΒάροςΚιβωτίουLayoutControlItem.Control = Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit
        ΜικτόΒάροςΚιβωτίουLayoutControlItem.CustomizationFormText = "Συν Μικτό Βάρος Κιβωτίου:"
        ΜικτόΒάροςΚιβωτίουLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        ΜικτόΒάροςΚιβωτίουLayoutControlItem.Name = "ΜικτόΒάροςΚιβωτίουLayoutControlItem"
        ΜικτόΒάροςΚιβωτίουLayoutControlItem.Size = New System.Drawing.Size(248, 24)
        ΜικτόΒάροςΚιβωτίουLayoutControlItem.Text = "Μικτό Βάρος Κιβωτ.:"
        ΜικτόΒάροςΚιβωτίουLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΑξίαLayoutControlGroup
        '
        ΑξίαLayoutControlGroup.CustomizationFormText = "Αξίες"
        ΑξίαLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΑξίαLayoutControlItem, ΑξίαΦΠΑLayoutControlItem, ΤελικήΑξίαLayoutControlItem})
        ΑξίαLayoutControlGroup.Location = New System.Drawing.Point(539, 24)
        ΑξίαLayoutControlGroup.Name = "ΑξίαLayoutControlGroup"
        ΑξίαLayoutControlGroup.Size = New System.Drawing.Size(269, 360)
        ΑξίαLayoutControlGroup.Text = "Αξία"
        '
        'ΑξίαLayoutControlItem
        '
        ΑξίαLayoutControlItem.Control = Me.ΑξίαTextEdit
        ΑξίαLayoutControlItem.CustomizationFormText = "Αξία:"
        ΑξίαLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        ΑξίαLayoutControlItem.Name = "ΑξίαLayoutControlItem"
        ΑξίαLayoutControlItem.Size = New System.Drawing.Size(245, 24)
        ΑξίαLayoutControlItem.Text = "Αξία:"
        ΑξίαLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΑξίαΦΠΑLayoutControlItem
        '
        ΑξίαΦΠΑLayoutControlItem.Control = Me.ΑξίαΦΠΑTextEdit
        ΑξίαΦΠΑLayoutControlItem.CustomizationFormText = "Αξία ΦΠΑ:"
        ΑξίαΦΠΑLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        ΑξίαΦΠΑLayoutControlItem.Name = "ΑξίαΦΠΑLayoutControlItem"
        ΑξίαΦΠΑLayoutControlItem.Size = New System.Drawing.Size(245, 24)
        ΑξίαΦΠΑLayoutControlItem.Text = "Αξία ΦΠΑ:"
        ΑξίαΦΠΑLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΤελικήΑξίαLayoutControlItem
        '
        ΤελικήΑξίαLayoutControlItem.Control = Me.ΤελικήΑξίαTextEdit
        ΤελικήΑξίαLayoutControlItem.CustomizationFormText = "Τελική Αξία:"
        ΤελικήΑξίαLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        ΤελικήΑξίαLayoutControlItem.MaxSize = New System.Drawing.Size(245, 24)
        ΤελικήΑξίαLayoutControlItem.MinSize = New System.Drawing.Size(245, 24)
        ΤελικήΑξίαLayoutControlItem.Name = "ΤελικήΑξίαLayoutControlItem"
        ΤελικήΑξίαLayoutControlItem.Size = New System.Drawing.Size(245, 269)
        ΤελικήΑξίαLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ΤελικήΑξίαLayoutControlItem.Text = "Τελική Αξία:"
        ΤελικήΑξίαLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΕκπτωσηLayoutControlGroup
        '
        ΕκπτωσηLayoutControlGroup.CustomizationFormText = "Ποσοστά"
        ΕκπτωσηLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΠοσοστόΕκπτωσηςLayoutControlItem, ΠοσοστόΕκπτ1LayoutControlItem, ΑξίαΕκπτωσηςLayoutControlItem})
        ΕκπτωσηLayoutControlGroup.Location = New System.Drawing.Point(272, 115)
        ΕκπτωσηLayoutControlGroup.Name = "ΕκπτωσηLayoutControlGroup"
        ΕκπτωσηLayoutControlGroup.Size = New System.Drawing.Size(267, 269)
        ΕκπτωσηLayoutControlGroup.Text = "Εκπτώση"
        '
        'ΠοσοστόΕκπτωσηςLayoutControlItem
        '
        ΠοσοστόΕκπτωσηςLayoutControlItem.Control = Me.ΠοσοστόΕκπτωσηςTextEdit
        ΠοσοστόΕκπτωσηςLayoutControlItem.CustomizationFormText = "Ποσοστό Εκπτωσης:"
        ΠοσοστόΕκπτωσηςLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        ΠοσοστόΕκπτωσηςLayoutControlItem.Name = "ΠοσοστόΕκπτωσηςLayoutControlItem"
        ΠοσοστόΕκπτωσηςLayoutControlItem.Size = New System.Drawing.Size(243, 24)
        ΠοσοστόΕκπτωσηςLayoutControlItem.Text = "Ποσοστό Εκπτωσης:"
        ΠοσοστόΕκπτωσηςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΠοσοστόΕκπτ1LayoutControlItem
        '
        ΠοσοστόΕκπτ1LayoutControlItem.Control = Me.ΠοσοστόΕκπτ1TextEdit
        ΠοσοστόΕκπτ1LayoutControlItem.CustomizationFormText = "Ποσοστό Εκπτ1:"
        ΠοσοστόΕκπτ1LayoutControlItem.Location = New System.Drawing.Point(0, 24)
        ΠοσοστόΕκπτ1LayoutControlItem.Name = "ΠοσοστόΕκπτ1LayoutControlItem"
        ΠοσοστόΕκπτ1LayoutControlItem.Size = New System.Drawing.Size(243, 24)
        ΠοσοστόΕκπτ1LayoutControlItem.Text = "Ποσοστό Εκπτ1:"
        ΠοσοστόΕκπτ1LayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΑξίαΕκπτωσηςLayoutControlItem
        '
        ΑξίαΕκπτωσηςLayoutControlItem.Control = Me.ΑξίαΕκπτωσηςTextEdit
        ΑξίαΕκπτωσηςLayoutControlItem.CustomizationFormText = "Αξία Εκπτωσης:"
        ΑξίαΕκπτωσηςLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        ΑξίαΕκπτωσηςLayoutControlItem.Name = "ΑξίαΕκπτωσηςLayoutControlItem"
        ΑξίαΕκπτωσηςLayoutControlItem.Size = New System.Drawing.Size(243, 178)
        ΑξίαΕκπτωσηςLayoutControlItem.Text = "Αξία Εκπτωσης:"
        ΑξίαΕκπτωσηςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem15
        '
        LayoutControlItem15.Control = Me.ΚωδικόςΕίδουςTextEdit
        LayoutControlItem15.CustomizationFormText = "Κωδικός Είδους:"
        LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem15.MaxSize = New System.Drawing.Size(233, 0)
        LayoutControlItem15.MinSize = New System.Drawing.Size(233, 24)
        LayoutControlItem15.Name = "LayoutControlItem15"
        LayoutControlItem15.Size = New System.Drawing.Size(233, 24)
        LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem15.Text = "Κωδικός Είδους:"
        LayoutControlItem15.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem16
        '
        LayoutControlItem16.Control = Me.ΠεριγραφήΕίδουςTextEdit
        LayoutControlItem16.CustomizationFormText = "Περιγραφή Είδους:"
        LayoutControlItem16.Location = New System.Drawing.Point(233, 0)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New System.Drawing.Size(787, 24)
        LayoutControlItem16.Text = "Περιγραφή Είδους:"
        LayoutControlItem16.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΕλεύθεραΠεδίαLayoutControlGroup
        '
        ΕλεύθεραΠεδίαLayoutControlGroup.CustomizationFormText = "Ελεύθερα πεδία"
        ΕλεύθεραΠεδίαLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup11})
        ΕλεύθεραΠεδίαLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        ΕλεύθεραΠεδίαLayoutControlGroup.Name = "ΕλεύθεραΠεδίαLayoutControlGroup"
        ΕλεύθεραΠεδίαLayoutControlGroup.Size = New System.Drawing.Size(1020, 384)
        ΕλεύθεραΠεδίαLayoutControlGroup.Text = "Ελεύθερα πεδία"
        '
        'LayoutControlGroup11
        '
        LayoutControlGroup11.CustomizationFormText = "Ελεύθερα πεδία"
        LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem33, LayoutControlItem34, LayoutControlItem45, LayoutControlItem36, LayoutControlItem37, LayoutControlItem38, LayoutControlItem39, EmptySpaceItem5})
        LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup11.Name = "LayoutControlGroup11"
        LayoutControlGroup11.Size = New System.Drawing.Size(1020, 384)
        LayoutControlGroup11.Text = "Ελεύθερα πεδία"
        LayoutControlGroup11.TextVisible = False
        '
        'LayoutControlItem33
        '
        LayoutControlItem33.Control = Me.ΕιδικήΑξία1TextEdit
        LayoutControlItem33.CustomizationFormText = "Ειδική Αξία1:"
        LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem33.MaxSize = New System.Drawing.Size(206, 24)
        LayoutControlItem33.MinSize = New System.Drawing.Size(206, 24)
        LayoutControlItem33.Name = "LayoutControlItem33"
        LayoutControlItem33.Size = New System.Drawing.Size(206, 24)
        LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem33.Text = "Ειδική Αξία1:"
        LayoutControlItem33.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem34
        '
        LayoutControlItem34.Control = Me.ΕιδικήΑξία2TextEdit
        LayoutControlItem34.CustomizationFormText = "Ειδική Αξία2:"
        LayoutControlItem34.Location = New System.Drawing.Point(0, 24)
        LayoutControlItem34.Name = "LayoutControlItem34"
        LayoutControlItem34.Size = New System.Drawing.Size(206, 24)
        LayoutControlItem34.Text = "Ειδική Αξία2:"
        LayoutControlItem34.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem45
        '
        LayoutControlItem45.Control = Me.ΕιδικήΑξία3TextEdit
        LayoutControlItem45.CustomizationFormText = "Ειδική Αξία3:"
        LayoutControlItem45.Location = New System.Drawing.Point(0, 48)
        LayoutControlItem45.Name = "LayoutControlItem45"
        LayoutControlItem45.Size = New System.Drawing.Size(206, 24)
        LayoutControlItem45.Text = "Ειδική Αξία3:"
        LayoutControlItem45.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem36
        '
        LayoutControlItem36.Control = Me.Αριθμός1TextEdit
        LayoutControlItem36.CustomizationFormText = "Αριθμός1:"
        LayoutControlItem36.Location = New System.Drawing.Point(0, 72)
        LayoutControlItem36.Name = "LayoutControlItem36"
        LayoutControlItem36.Size = New System.Drawing.Size(206, 24)
        LayoutControlItem36.Text = "Αριθμός1:"
        LayoutControlItem36.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem37
        '
        LayoutControlItem37.Control = Me.Αριθμός2TextEdit
        LayoutControlItem37.CustomizationFormText = "Αριθμός2:"
        LayoutControlItem37.Location = New System.Drawing.Point(0, 96)
        LayoutControlItem37.Name = "LayoutControlItem37"
        LayoutControlItem37.Size = New System.Drawing.Size(206, 24)
        LayoutControlItem37.Text = "Αριθμός2:"
        LayoutControlItem37.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem38
        '
        LayoutControlItem38.Control = Me.Αριθμός3TextEdit
        LayoutControlItem38.CustomizationFormText = "Αριθμός3:"
        LayoutControlItem38.Location = New System.Drawing.Point(0, 120)
        LayoutControlItem38.Name = "LayoutControlItem38"
        LayoutControlItem38.Size = New System.Drawing.Size(206, 24)
        LayoutControlItem38.Text = "Αριθμός3:"
        LayoutControlItem38.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem39
        '
        LayoutControlItem39.Control = Me.Αριθμός4TextEdit
        LayoutControlItem39.CustomizationFormText = "Αριθμός4:"
        LayoutControlItem39.Location = New System.Drawing.Point(0, 144)
        LayoutControlItem39.Name = "LayoutControlItem39"
        LayoutControlItem39.Size = New System.Drawing.Size(206, 216)
        LayoutControlItem39.Text = "Αριθμός4:"
        LayoutControlItem39.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem5
        '
        EmptySpaceItem5.AllowHotTrack = False
        EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        EmptySpaceItem5.Location = New System.Drawing.Point(206, 0)
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New System.Drawing.Size(790, 360)
        EmptySpaceItem5.Text = "EmptySpaceItem5"
        EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        LayoutControlGroup5.CustomizationFormText = "Λοιπά"
        LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {EmptySpaceItem1, ΔιακίνησηLayoutControlGroup, EmptySpaceItem6, ΕπικεφαλίδαLayoutControlGroup, LayoutControlGroup18, ΣυσκευασίαLayoutControlGroup, LayoutControlGroup19, ΑιτιολογίαLayoutControlGroup})
        LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup5.Name = "LayoutControlGroup5"
        LayoutControlGroup5.Size = New System.Drawing.Size(1044, 502)
        LayoutControlGroup5.Text = "Λοιπά"
        '
        'EmptySpaceItem1
        '
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        EmptySpaceItem1.Location = New System.Drawing.Point(0, 467)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New System.Drawing.Size(488, 35)
        EmptySpaceItem1.Text = "EmptySpaceItem1"
        EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'ΔιακίνησηLayoutControlGroup
        '
        ΔιακίνησηLayoutControlGroup.CustomizationFormText = "Διακίνηση"
        ΔιακίνησηLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem, ΩραΑποστολήςLayoutControlItem, LayoutControlItem6, ΑΠΧ_GUIDLayoutControlItem, LayoutControlItem50, ΑρΚυκλΣυναλλLayoutControlItem, ΠαραλαβώνLayoutControlItem, ΕκδότηςLayoutControlItem, LayoutControlItem5})
        ΔιακίνησηLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        ΔιακίνησηLayoutControlGroup.Name = "ΔιακίνησηLayoutControlGroup"
        ΔιακίνησηLayoutControlGroup.Size = New System.Drawing.Size(488, 235)
        ΔιακίνησηLayoutControlGroup.Text = "Διακίνηση"
        '
        'ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem
        '
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.Control = Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.CustomizationFormText = "Ημ. Αποστολής:"
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.MaxSize = New System.Drawing.Size(219, 24)
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.MinSize = New System.Drawing.Size(219, 24)
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.Name = "ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem"
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.Size = New System.Drawing.Size(219, 24)
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.Text = "Ημ. Αποστολής:"
        ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'ΩραΑποστολήςLayoutControlItem
        '
        ΩραΑποστολήςLayoutControlItem.Control = Me.ΩραΑποστολήςDateEdit
        ΩραΑποστολήςLayoutControlItem.CustomizationFormText = "Ωρα Αποστολής:"
        ΩραΑποστολήςLayoutControlItem.Location = New System.Drawing.Point(219, 0)
        ΩραΑποστολήςLayoutControlItem.MaxSize = New System.Drawing.Size(223, 24)
        ΩραΑποστολήςLayoutControlItem.MinSize = New System.Drawing.Size(223, 24)
        ΩραΑποστολήςLayoutControlItem.Name = "ΩραΑποστολήςLayoutControlItem"
        ΩραΑποστολήςLayoutControlItem.Size = New System.Drawing.Size(245, 24)
        ΩραΑποστολήςLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ΩραΑποστολήςLayoutControlItem.Text = "Ωρα Αποστολής:"
        ΩραΑποστολήςLayoutControlItem.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem6
        '
        LayoutControlItem6.Control = Me.ΣκοπόςΔιακίνησηςButtonEdit
        LayoutControlItem6.CustomizationFormText = "Σκοπός διακίνησης:"
    End Sub
End Class
