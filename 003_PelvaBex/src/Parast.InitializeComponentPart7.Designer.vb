Partial Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Parast))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim Location As System.Drawing.Point
        Dim Size As System.Drawing.Size
        '
        'ΟριστικοποίησηNavBarGroup
        '
        Me.ΟριστικοποίησηNavBarGroup.Name = "ΟριστικοποίησηNavBarGroup"
        '
        'ΟριστικοποίησηNavBarItem
        '
        Me.ΟριστικοποίησηNavBarItem.Caption = "Οριστικοποίηση"
        Me.ΟριστικοποίησηNavBarItem.Name = "ΟριστικοποίησηNavBarItem"
        ToolTipTitleItem1.Text = "Οριστικοποίηση φυσικής απογραφής"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ΟριστικοποίησηNavBarItem.SuperTip = SuperToolTip1
        '
        'ΑναίρεσηNavBarItem
        '
        Me.ΑναίρεσηNavBarItem.Caption = "Αναίρεση οριστικοποίησης"
        Me.ΑναίρεσηNavBarItem.Name = "ΑναίρεσηNavBarItem"
        ToolTipTitleItem2.Text = "Αναίρεση οριστικοποίησης"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem5.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ΑναίρεσηNavBarItem.SuperTip = SuperToolTip2
        '
        'ΕίδηNavBarGroup
        '
        Me.ΕίδηNavBarGroup.Caption = "Βοηθητικά"
        Me.ΕίδηNavBarGroup.Expanded = True
        Me.ΕίδηNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.αμέτρηταNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem)})
        Me.ΕίδηNavBarGroup.Name = "ΕίδηNavBarGroup"
        '
        'αμέτρηταNavBarItem
        '
        Me.αμέτρηταNavBarItem.Appearance.Options.UseTextOptions = True
        Me.αμέτρηταNavBarItem.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.αμέτρηταNavBarItem.Caption = "Αυτόματη  εισαγωγή ειδών που δεν μετρήθηκαν"
        Me.αμέτρηταNavBarItem.Name = "αμέτρηταNavBarItem"
        Me.αμέτρηταNavBarItem.Visible = False
        '
        'ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem
        '
        Me.ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem.Appearance.Options.UseTextOptions = True
        Me.ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem.Caption = "Εμφάνιση υπολοίπων σε δεύτερη στηλη"
        Me.ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem.Name = "ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem"
        '
        'ΕπιλογέςNavBarGroup
        '
        Me.ΕπιλογέςNavBarGroup.Caption = "Εισαγωγή τιμών αποτίμησης"
        Me.ΕπιλογέςNavBarGroup.Expanded = True
        Me.ΕπιλογέςNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.ΕισΜΤΑNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.ΕισΤΤΑNavBarItem)})
        Me.ΕπιλογέςNavBarGroup.Name = "ΕπιλογέςNavBarGroup"
        Me.ΕπιλογέςNavBarGroup.Visible = False
        '
        'ΕισΜΤΑNavBarItem
        '
        Me.ΕισΜΤΑNavBarItem.Caption = "Εισαγωγή μέσης τιμή αγοράς"
        Me.ΕισΜΤΑNavBarItem.Name = "ΕισΜΤΑNavBarItem"
        ToolTipTitleItem3.Text = "Εισαγωγή μέσης τιμής αγοράς"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Θα υπολογίσει και εισάγει σε όλα τα είδη την μέση τιμή αγοράς."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ΕισΜΤΑNavBarItem.SuperTip = SuperToolTip3
        '
        'ΕισΤΤΑNavBarItem
        '
        Me.ΕισΤΤΑNavBarItem.Appearance.Options.UseTextOptions = True
        Me.ΕισΤΤΑNavBarItem.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ΕισΤΤΑNavBarItem.Caption = "Εισαγωγή τελευταίας τιμής αγοράς"
        Me.ΕισΤΤΑNavBarItem.Name = "ΕισΤΤΑNavBarItem"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Ενέργειες"
        Me.NavBarGroup1.Name = "NavBarGroup1"
        Me.NavBarGroup1.Visible = False
        '
        'ΗΑπογραφήΕίναιΠροσωρινήTextEdit
        '
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.EditValue = "ΗΑπογραφήΕίναιΠροσωρινήTextEdit"
        Location = New System.Drawing.Point(0, 0)
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Location = Location
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Name = "ΗΑπογραφήΕίναιΠροσωρινήTextEdit"
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Word
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.ReadOnly = True
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Size = New System.Drawing.Size(192, 38)
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Size = Size
        Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.TabIndex = 3
        '
        'ToolTipController1
        '
        Me.ToolTipController1.AutoPopDelay = 30000
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[True]
        '
        'Parast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Size = New System.Drawing.Size(1288, 593)
        Me.ClientSize = Size
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ΕπιλογέςDockPanel)
        Me.KeyPreview = True
        Me.Name = "Parast"
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Flag3CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.evteno2DataSetΠαραστ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣχόλιαMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΟικονομικάΣτοιχείαPictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΓενικάΣτοιχείαPictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤρόποιΠληρωμήςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕπωνυμιαButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑιτιολογίαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.διευθυνσηΠαραδButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμοκατάλογοςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλΕίδηΤιμοκΕπικBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυσκευασίαPickingTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυσκευασίαΠεριεχόμενοTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυσκευασίαΕίδοςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυσκευασίαKόλαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣχετικάTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑυτοκίνητοIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑυτοκίνηταBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠωλητήςIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠωλητέςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΠΧ_GUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΑποθήκεςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΕξόφλησηςDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΕξόφλησηςDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΩραΑποστολήςDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΩραΑποστολήςDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑριθμόςSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠεριγραφήΕίδουςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚινήσειςΕιδώνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚωδικόςΕίδουςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣχόλιοMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑκυρωτικόΠαραστατικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΑκυρωτικούDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΑκυρωτικούDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑριθμόςΑκυρωτικούSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕιδικήΑξία3TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑναλογίαΜονΜέτρησηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυνΜικτόΒάροςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυνΚαθαρόΒάροςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Αριθμός4TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Αριθμός3TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Αριθμός2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Αριθμός1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμήΜονΜέτρησηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕιδικήΑξία2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕιδικήΑξία1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσοστόΕκπτ1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕκτυπωμένοCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣκοπόςΔιακίνησηςButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣεΕκκρεμότηταCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑριθμημένοCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίναιΑκυρωμένοCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚλειδωμένοCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚινήσειςΕιδώνGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridView1_ContextMenuStrip.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditΠοσότητα, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit_Τιμη, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit_Αξία, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit_Ποσοστο, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditΜονΜέτρησης, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEditΣχόλιο, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραλαβώνTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕκδότηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑρΚυκλΣυναλλTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαρατήρησηTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσότηταTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμήTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσοστόΕκπτωσηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑξίαΕκπτωσηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑξίαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑξίαΦΠΑTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤελικήΑξίαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΥπόλοιποLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜηδενισμόςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλασσόμενοςLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΓενικάΣτοιχείαLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλασσόμενοςGUIDLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΟικονομικάΣτοιχείαLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚωδΠαραστατικούLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΓραμμέςLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛεπτομέριεςLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσότηταLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσότηταLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕναλλΜΜLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜονΜετρLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑναλογίαLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜονΜετρησηςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμήLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμήLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμήΜΜLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΒάροςLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυνΚαθαρόΒάροςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυνΜικτόΒάροςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚαθαροΒάροςΚιβωτίουLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜικτόΒάροςΚιβωτίουLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑξίαLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑξίαLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑξίαΦΠΑLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤελικήΑξίαLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕκπτωσηLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσοστόΕκπτωσηςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσοστόΕκπτ1LayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑξίαΕκπτωσηςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕλεύθεραΠεδίαLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΔιακίνησηLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΕναρξηςΑποστολήςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΩραΑποστολήςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΠΧ_GUIDLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑρΚυκλΣυναλλLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραλαβώνLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕκδότηςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕπικεφαλίδαLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚατηγορίαΦΠΑGUIDLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΕξόφλησηςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠωλητήςIDLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαρατήρησηLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμοκατάλογοςGUIDLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυσκευασίαLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑιτιολογίαLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΕπιλογέςDockPanel.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗΑπογραφήΕίναιΠροσωρινήTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
