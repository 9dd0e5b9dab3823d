Partial Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'colΚείμενο4
        '
        Me.colΚείμενο4.Name = "colΚείμενο4"
        '
        'colΗμερομηνία1
        '
        Me.colΗμερομηνία1.FieldName = "Ημερομηνία1"
        Me.colΗμερομηνία1.Name = "colΗμερομηνία1"
        '
        'colΗμερομηνία2
        '
        Me.colΗμερομηνία2.FieldName = "Ημερομηνία2"
        Me.colΗμερομηνία2.Name = "colΗμερομηνία2"
        '
        'colΗμερομηνία3
        '
        Me.colΗμερομηνία3.FieldName = "Ημερομηνία3"
        Me.colΗμερομηνία3.Name = "colΗμερομηνία3"
        '
        'colΗμερομηνία4
        '
        Me.colΗμερομηνία4.FieldName = "Ημερομηνία4"
        Me.colΗμερομηνία4.Name = "colΗμερομηνία4"
        '
        'colΑριθμός1
        '
        Me.colΑριθμός1.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΑριθμός1.FieldName = "Αριθμός1"
        Me.colΑριθμός1.Name = "colΑριθμός1"
        '
        'colΑριθμός2
        '
        Me.colΑριθμός2.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΑριθμός2.FieldName = "Αριθμός2"
        Me.colΑριθμός2.Name = "colΑριθμός2"
        '
        'colΑριθμός3
        '
        Me.colΑριθμός3.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΑριθμός3.FieldName = "Αριθμός3"
        Me.colΑριθμός3.Name = "colΑριθμός3"
        '
        'colΑριθμός4
        '
        Me.colΑριθμός4.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΑριθμός4.FieldName = "Αριθμός4"
        Me.colΑριθμός4.Name = "colΑριθμός4"
        '
        'colΚωδικόςΕίδους
        '
        Me.colΚωδικόςΕίδους.FieldName = "ΚωδικόςΕίδους"
        Me.colΚωδικόςΕίδους.Name = "colΚωδικόςΕίδους"
        Me.colΚωδικόςΕίδους.Visible = True
        Me.colΚωδικόςΕίδους.VisibleIndex = 0
        '
        'colCE
        '
        Me.colCE.FieldName = "CE"
        Me.colCE.Name = "colCE"
        '
        'colΕλεγχος
        '
        Me.colΕλεγχος.FieldName = "Ελεγχος"
        Me.colΕλεγχος.Name = "colΕλεγχος"
        '
        'colΕργουGUID
        '
        Me.colΕργουGUID.FieldName = "ΕργουGUID"
        Me.colΕργουGUID.Name = "colΕργουGUID"
        '
        'colΣυνΚαθαρόΒάρος
        '
        Me.colΣυνΚαθαρόΒάρος.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΣυνΚαθαρόΒάρος.FieldName = "ΣυνΚαθαρόΒάρος"
        Me.colΣυνΚαθαρόΒάρος.Name = "colΣυνΚαθαρόΒάρος"
        '
        'colΣυνΜικτόΒάρος
        '
        Me.colΣυνΜικτόΒάρος.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΣυνΜικτόΒάρος.FieldName = "ΣυνΜικτόΒάρος"
        Me.colΣυνΜικτόΒάρος.Name = "colΣυνΜικτόΒάρος"
        '
        'colΚόλα
        '
        Me.colΚόλα.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΚόλα.FieldName = "Κόλα"
        Me.colΚόλα.Name = "colΚόλα"
        '
        'colΕίδηΚλάσηΦΠΑ
        '
        Me.colΕίδηΚλάσηΦΠΑ.FieldName = "ΕίδηΚλάσηΦΠΑ"
        Me.colΕίδηΚλάσηΦΠΑ.Name = "colΕίδηΚλάσηΦΠΑ"
        '
        'colΔώρο
        '
        Me.colΔώρο.FieldName = "Δώρο"
        Me.colΔώρο.Name = "colΔώρο"
        '
        'colΠεριγραφήΕίδους
        '
        Me.colΠεριγραφήΕίδους.FieldName = "ΠεριγραφήΕίδους"
        Me.colΠεριγραφήΕίδους.Name = "colΠεριγραφήΕίδους"
        Me.colΠεριγραφήΕίδους.Visible = True
        Me.colΠεριγραφήΕίδους.VisibleIndex = 1
        Me.colΠεριγραφήΕίδους.Width = 229
        '
        'colΠεριγραφήΜονΜέτρησης
        '
        Me.colΠεριγραφήΜονΜέτρησης.Caption = "Μον.Μέτρησης"
        Me.colΠεριγραφήΜονΜέτρησης.ColumnEdit = Me.RepositoryItemButtonEditΜονΜέτρησης
        Me.colΠεριγραφήΜονΜέτρησης.FieldName = "ΠεριγραφήΜονΜέτρησης"
        Me.colΠεριγραφήΜονΜέτρησης.Name = "colΠεριγραφήΜονΜέτρησης"
        Me.colΠεριγραφήΜονΜέτρησης.Visible = True
        Me.colΠεριγραφήΜονΜέτρησης.VisibleIndex = 2
        Me.colΠεριγραφήΜονΜέτρησης.Width = 55
        '
        'RepositoryItemButtonEditΜονΜέτρησης
        '
        Me.RepositoryItemButtonEditΜονΜέτρησης.AutoHeight = False
        Me.RepositoryItemButtonEditΜονΜέτρησης.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditΜονΜέτρησης.Name = "RepositoryItemButtonEditΜονΜέτρησης"
        '
        'colΑναλογίαΜονΜέτρησης
        '
        Me.colΑναλογίαΜονΜέτρησης.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΑναλογίαΜονΜέτρησης.FieldName = "ΑναλογίαΜονΜέτρησης"
        Me.colΑναλογίαΜονΜέτρησης.Name = "colΑναλογίαΜονΜέτρησης"
        '
        'colΣυνδεδεμένοςΛογαριασμός
        '
        Me.colΣυνδεδεμένοςΛογαριασμός.FieldName = "ΣυνδεδεμένοςΛογαριασμός"
        Me.colΣυνδεδεμένοςΛογαριασμός.Name = "colΣυνδεδεμένοςΛογαριασμός"
        '
        'colΣυνΚαθαρόΒάροςΚιβωτίου
        '
        Me.colΣυνΚαθαρόΒάροςΚιβωτίου.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΣυνΚαθαρόΒάροςΚιβωτίου.FieldName = "ΣυνΚαθαρόΒάροςΚιβωτίου"
        Me.colΣυνΚαθαρόΒάροςΚιβωτίου.Name = "colΣυνΚαθαρόΒάροςΚιβωτίου"
        '
        'colΣυνΜικτόΒάροςΚιβωτίου
        '
        Me.colΣυνΜικτόΒάροςΚιβωτίου.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΣυνΜικτόΒάροςΚιβωτίου.FieldName = "ΣυνΜικτόΒάροςΚιβωτίου"
        Me.colΣυνΜικτόΒάροςΚιβωτίου.Name = "colΣυνΜικτόΒάροςΚιβωτίου"
        '
        'colΣχόλιοMemo
        '
        Me.colΣχόλιοMemo.Caption = "Σχόλιο"
        Me.colΣχόλιοMemo.ColumnEdit = Me.RepositoryItemMemoExEditΣχόλιο
        Me.colΣχόλιοMemo.FieldName = "Σχόλιο"
        Me.colΣχόλιοMemo.Name = "colΣχόλιοMemo"
        Me.colΣχόλιοMemo.Width = 20
        '
        'RepositoryItemMemoExEditΣχόλιο
        '
        Me.RepositoryItemMemoExEditΣχόλιο.AutoHeight = False
        Me.RepositoryItemMemoExEditΣχόλιο.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEditΣχόλιο.Name = "RepositoryItemMemoExEditΣχόλιο"
        '
        'ΗμερομηνίαΠαραστατικούDateEdit
        '
        Me.ΗμερομηνίαΠαραστατικούDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΗμερομηνίαΠαραστατικού", True))
        Me.ΗμερομηνίαΠαραστατικούDateEdit.EditValue = Nothing
        Me.ΗμερομηνίαΠαραστατικούDateEdit.EnterMoveNextControl = True
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Location = New System.Drawing.Point(377, 82)
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Name = "ΗμερομηνίαΠαραστατικούDateEdit"
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Size = New System.Drawing.Size(127, 20)
        Me.ΗμερομηνίαΠαραστατικούDateEdit.StyleController = Me.LayoutControl1
        Me.ΗμερομηνίαΠαραστατικούDateEdit.TabIndex = 7
        '
        'ΠαραστατικόTextEdit
        '
        Me.ΠαραστατικόTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Παραστατικό", True))
        Me.ΠαραστατικόTextEdit.EnterMoveNextControl = True
        Me.ΠαραστατικόTextEdit.Location = New System.Drawing.Point(141, 82)
        Me.ΠαραστατικόTextEdit.Name = "ΠαραστατικόTextEdit"
        Me.ΠαραστατικόTextEdit.Size = New System.Drawing.Size(127, 20)
        Me.ΠαραστατικόTextEdit.StyleController = Me.LayoutControl1
        Me.ΠαραστατικόTextEdit.TabIndex = 6
        '
        'ΠαραλαβώνTextEdit
        '
        Me.ΠαραλαβώνTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Παραλαβών", True))
        Me.ΠαραλαβώνTextEdit.Enabled = False
        Me.ΠαραλαβώνTextEdit.Location = New System.Drawing.Point(141, 221)
        Me.ΠαραλαβώνTextEdit.Name = "ΠαραλαβώνTextEdit"
        Me.ΠαραλαβώνTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΠαραλαβώνTextEdit.Size = New System.Drawing.Size(355, 20)
        Me.ΠαραλαβώνTextEdit.StyleController = Me.LayoutControl1
        Me.ΠαραλαβώνTextEdit.TabIndex = 64
        '
        'ΕκδότηςTextEdit
        '
        Me.ΕκδότηςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Εκδότης", True))
        Me.ΕκδότηςTextEdit.Enabled = False
        Me.ΕκδότηςTextEdit.Location = New System.Drawing.Point(141, 197)
        Me.ΕκδότηςTextEdit.Name = "ΕκδότηςTextEdit"
        Me.ΕκδότηςTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΕκδότηςTextEdit.Size = New System.Drawing.Size(355, 20)
        Me.ΕκδότηςTextEdit.StyleController = Me.LayoutControl1
        Me.ΕκδότηςTextEdit.TabIndex = 65
        '
        'ΑρΚυκλΣυναλλTextEdit
        '
        Me.ΑρΚυκλΣυναλλTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΑρΚυκλΣυναλλ", True))
        Me.ΑρΚυκλΣυναλλTextEdit.Enabled = False
        Me.ΑρΚυκλΣυναλλTextEdit.Location = New System.Drawing.Point(141, 173)
        Me.ΑρΚυκλΣυναλλTextEdit.Name = "ΑρΚυκλΣυναλλTextEdit"
        Me.ΑρΚυκλΣυναλλTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΑρΚυκλΣυναλλTextEdit.Size = New System.Drawing.Size(355, 20)
        Me.ΑρΚυκλΣυναλλTextEdit.StyleController = Me.LayoutControl1
        Me.ΑρΚυκλΣυναλλTextEdit.TabIndex = 66
        '
        'ΠαρατήρησηTextEdit
        '
        Me.ΠαρατήρησηTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Παρατήρηση", True))
        Me.ΠαρατήρησηTextEdit.Location = New System.Drawing.Point(629, 77)
        Me.ΠαρατήρησηTextEdit.Name = "ΠαρατήρησηTextEdit"
        Me.ΠαρατήρησηTextEdit.Size = New System.Drawing.Size(423, 65)
        Me.ΠαρατήρησηTextEdit.StyleController = Me.LayoutControl1
        Me.ΠαρατήρησηTextEdit.TabIndex = 8
        '
        'ΠοσότηταTextEdit
        '
        Me.ΠοσότηταTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "Ποσότητα", True))
        Me.ΠοσότηταTextEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΠοσότηταTextEdit.EnterMoveNextControl = True
        Me.ΠοσότηταTextEdit.Location = New System.Drawing.Point(153, 207)
        Me.ΠοσότηταTextEdit.Name = "ΠοσότηταTextEdit"
        Me.ΠοσότηταTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΠοσότηταTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΠοσότηταTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.ΠοσότηταTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΠοσότηταTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΠοσότηταTextEdit.Properties.ReadOnly = True
        Me.ΠοσότηταTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.ΠοσότηταTextEdit.StyleController = Me.LayoutControl1
        Me.ΠοσότηταTextEdit.TabIndex = 26
        '
        'ΤιμήTextEdit
        '
        Me.ΤιμήTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "Τιμή", True))
        Me.ΤιμήTextEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΤιμήTextEdit.EnterMoveNextControl = True
        Me.ΤιμήTextEdit.Location = New System.Drawing.Point(425, 207)
        Me.ΤιμήTextEdit.Name = "ΤιμήTextEdit"
        Me.ΤιμήTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΤιμήTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΤιμήTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.ΤιμήTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΤιμήTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΤιμήTextEdit.Properties.ReadOnly = True
        Me.ΤιμήTextEdit.Size = New System.Drawing.Size(134, 20)
        Me.ΤιμήTextEdit.StyleController = Me.LayoutControl1
        Me.ΤιμήTextEdit.TabIndex = 27
        '
        'ΠοσοστόΕκπτωσηςTextEdit
        '
        Me.ΠοσοστόΕκπτωσηςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΠοσοστόΕκπτωσης", True))
        Me.ΠοσοστόΕκπτωσηςTextEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΠοσοστόΕκπτωσηςTextEdit.EnterMoveNextControl = True
        Me.ΠοσοστόΕκπτωσηςTextEdit.Location = New System.Drawing.Point(425, 298)
        Me.ΠοσοστόΕκπτωσηςTextEdit.Name = "ΠοσοστόΕκπτωσηςTextEdit"
        Me.ΠοσοστόΕκπτωσηςTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΠοσοστόΕκπτωσηςTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΠοσοστόΕκπτωσηςTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.ΠοσοστόΕκπτωσηςTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΠοσοστόΕκπτωσηςTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΠοσοστόΕκπτωσηςTextEdit.Properties.ReadOnly = True
        Me.ΠοσοστόΕκπτωσηςTextEdit.Size = New System.Drawing.Size(134, 20)
        Me.ΠοσοστόΕκπτωσηςTextEdit.StyleController = Me.LayoutControl1
        Me.ΠοσοστόΕκπτωσηςTextEdit.TabIndex = 28
        '
        'ΑξίαΕκπτωσηςTextEdit
        '
        Me.ΑξίαΕκπτωσηςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΑξίαΕκπτωσης", True))
        Me.ΑξίαΕκπτωσηςTextEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΑξίαΕκπτωσηςTextEdit.EnterMoveNextControl = True
        Me.ΑξίαΕκπτωσηςTextEdit.Location = New System.Drawing.Point(425, 346)
        Me.ΑξίαΕκπτωσηςTextEdit.Name = "ΑξίαΕκπτωσηςTextEdit"
        Me.ΑξίαΕκπτωσηςTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΑξίαΕκπτωσηςTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΑξίαΕκπτωσηςTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.ΑξίαΕκπτωσηςTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΑξίαΕκπτωσηςTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΑξίαΕκπτωσηςTextEdit.Properties.ReadOnly = True
        Me.ΑξίαΕκπτωσηςTextEdit.Size = New System.Drawing.Size(134, 20)
        Me.ΑξίαΕκπτωσηςTextEdit.StyleController = Me.LayoutControl1
        Me.ΑξίαΕκπτωσηςTextEdit.TabIndex = 29
        '
        'ΑξίαTextEdit
        '
        Me.ΑξίαTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "Αξία", True))
        Me.ΑξίαTextEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΑξίαTextEdit.EnterMoveNextControl = True
        Me.ΑξίαTextEdit.Location = New System.Drawing.Point(692, 207)
        Me.ΑξίαTextEdit.Name = "ΑξίαTextEdit"
        Me.ΑξίαTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΑξίαTextEdit.Properties.Appearance.Options.UseFont = True
        Me.ΑξίαTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΑξίαTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΑξίαTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.ΑξίαTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΑξίαTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΑξίαTextEdit.Properties.ReadOnly = True
        Me.ΑξίαTextEdit.Size = New System.Drawing.Size(136, 20)
        Me.ΑξίαTextEdit.StyleController = Me.LayoutControl1
        Me.ΑξίαTextEdit.TabIndex = 30
        '
        'ΑξίαΦΠΑTextEdit
        '
        Me.ΑξίαΦΠΑTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΑξίαΦΠΑ", True))
        Me.ΑξίαΦΠΑTextEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΑξίαΦΠΑTextEdit.EnterMoveNextControl = True
        Me.ΑξίαΦΠΑTextEdit.Location = New System.Drawing.Point(692, 231)
        Me.ΑξίαΦΠΑTextEdit.Name = "ΑξίαΦΠΑTextEdit"
        Me.ΑξίαΦΠΑTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΑξίαΦΠΑTextEdit.Properties.Appearance.Options.UseFont = True
        Me.ΑξίαΦΠΑTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΑξίαΦΠΑTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΑξίαΦΠΑTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.ΑξίαΦΠΑTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΑξίαΦΠΑTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΑξίαΦΠΑTextEdit.Properties.ReadOnly = True
        Me.ΑξίαΦΠΑTextEdit.Size = New System.Drawing.Size(136, 20)
        Me.ΑξίαΦΠΑTextEdit.StyleController = Me.LayoutControl1
        Me.ΑξίαΦΠΑTextEdit.TabIndex = 31
        '
        'ΤελικήΑξίαTextEdit
        '
        Me.ΤελικήΑξίαTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΤελικήΑξία", True))
        Me.ΤελικήΑξίαTextEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΤελικήΑξίαTextEdit.EnterMoveNextControl = True
        Me.ΤελικήΑξίαTextEdit.Location = New System.Drawing.Point(692, 255)
        Me.ΤελικήΑξίαTextEdit.Name = "ΤελικήΑξίαTextEdit"
        Me.ΤελικήΑξίαTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΤελικήΑξίαTextEdit.Properties.Appearance.Options.UseFont = True
        Me.ΤελικήΑξίαTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΤελικήΑξίαTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΤελικήΑξίαTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.ΤελικήΑξίαTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΤελικήΑξίαTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΤελικήΑξίαTextEdit.Properties.ReadOnly = True
        Me.ΤελικήΑξίαTextEdit.Size = New System.Drawing.Size(136, 20)
        Me.ΤελικήΑξίαTextEdit.StyleController = Me.LayoutControl1
        Me.ΤελικήΑξίαTextEdit.TabIndex = 32
        '
        'ΥπόλοιποLayoutControlGroup
        '
        Me.ΥπόλοιποLayoutControlGroup.CustomizationFormText = "ΥπόλοιποLayoutControlGroup"
        Me.ΥπόλοιποLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem10, Me.LayoutControlItem14})
        Me.ΥπόλοιποLayoutControlGroup.Location = New System.Drawing.Point(496, 0)
        Me.ΥπόλοιποLayoutControlGroup.Name = "ΥπόλοιποLayoutControlGroup"
        Me.ΥπόλοιποLayoutControlGroup.Size = New System.Drawing.Size(480, 95)
        Me.ΥπόλοιποLayoutControlGroup.Text = "ΥπόλοιποLayoutControlGroup"
        Me.ΥπόλοιποLayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ΤρόποςΠληρωμήςGUIDLookUpEdit
        Me.LayoutControlItem18.CustomizationFormText = "Τρόπος Πληρωμής:"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(249, 24)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(249, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(249, 47)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Τρόπος εξόφλησης:"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ΥπόλοιποTextEdit
        Me.LayoutControlItem10.CustomizationFormText = "Υπόλοιπο:"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(249, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(249, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(249, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Υπόλοιπο:"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ΣχόλιαMemoEdit
        Me.LayoutControlItem14.CustomizationFormText = "Σχόλια"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(249, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(207, 71)
        Me.LayoutControlItem14.Text = "Σχόλια"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.ΑιτιολογίαTextEdit
        Me.LayoutControlItem19.CustomizationFormText = "Αιτιολογία:"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(835, 24)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Τίτλος:"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'ΜηδενισμόςLayoutControlItem
        '
        Me.ΜηδενισμόςLayoutControlItem.Control = Me.Flag3CheckEdit
        Me.ΜηδενισμόςLayoutControlItem.CustomizationFormText = "Μηδενισμός:"
        Me.ΜηδενισμόςLayoutControlItem.Location = New System.Drawing.Point(544, 24)
        Me.ΜηδενισμόςLayoutControlItem.Name = "ΜηδενισμόςLayoutControlItem"
        Me.ΜηδενισμόςLayoutControlItem.Size = New System.Drawing.Size(476, 24)
        Me.ΜηδενισμόςLayoutControlItem.Text = "Μηδενισμός:"
        Me.ΜηδενισμόςLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ΜηδενισμόςLayoutControlItem.TextToControlDistance = 0
        Me.ΜηδενισμόςLayoutControlItem.TextVisible = False
        '
        'ΣυναλλασσόμενοςLayoutControlGroup
        '
        Me.ΣυναλλασσόμενοςLayoutControlGroup.CustomizationFormText = "Συναλλασσόμενος"
        Me.ΣυναλλασσόμενοςLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΓενικάΣτοιχείαLayoutControlItem, Me.ΣυναλλασσόμενοςGUIDLayoutControlItem, Me.ΟικονομικάΣτοιχείαLayoutControlItem, Me.EmptySpaceItem9})
        Me.ΣυναλλασσόμενοςLayoutControlGroup.Location = New System.Drawing.Point(236, 48)
        Me.ΣυναλλασσόμενοςLayoutControlGroup.Name = "ΣυναλλασσόμενοςLayoutControlGroup"
        Me.ΣυναλλασσόμενοςLayoutControlGroup.Size = New System.Drawing.Size(236, 72)
        Me.ΣυναλλασσόμενοςLayoutControlGroup.Text = "Συναλλασσόμενος"
        Me.ΣυναλλασσόμενοςLayoutControlGroup.TextVisible = False
        '
        'ΓενικάΣτοιχείαLayoutControlItem
        '
        Me.ΓενικάΣτοιχείαLayoutControlItem.Control = Me.ΓενικάΣτοιχείαPictureEdit
        Me.ΓενικάΣτοιχείαLayoutControlItem.CustomizationFormText = "Γενικά στοιχεία"
        Me.ΓενικάΣτοιχείαLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.ΓενικάΣτοιχείαLayoutControlItem.MaxSize = New System.Drawing.Size(24, 24)
        Me.ΓενικάΣτοιχείαLayoutControlItem.MinSize = New System.Drawing.Size(24, 24)
        Me.ΓενικάΣτοιχείαLayoutControlItem.Name = "ΓενικάΣτοιχείαLayoutControlItem"
        Me.ΓενικάΣτοιχείαLayoutControlItem.Size = New System.Drawing.Size(24, 24)
        Me.ΓενικάΣτοιχείαLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΓενικάΣτοιχείαLayoutControlItem.Text = "Γενικά στοιχεία"
        Me.ΓενικάΣτοιχείαLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ΓενικάΣτοιχείαLayoutControlItem.TextToControlDistance = 0
        Me.ΓενικάΣτοιχείαLayoutControlItem.TextVisible = False
        '
        'ΣυναλλασσόμενοςGUIDLayoutControlItem
        '
        Me.ΣυναλλασσόμενοςGUIDLayoutControlItem.Control = Me.ΕπωνυμιαButtonEdit
        Me.ΣυναλλασσόμενοςGUIDLayoutControlItem.CustomizationFormText = "Συναλλασσόμενος:"
        Me.ΣυναλλασσόμενοςGUIDLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.ΣυναλλασσόμενοςGUIDLayoutControlItem.Name = "ΣυναλλασσόμενοςGUIDLayoutControlItem"
        Me.ΣυναλλασσόμενοςGUIDLayoutControlItem.Size = New System.Drawing.Size(212, 24)
        Me.ΣυναλλασσόμενοςGUIDLayoutControlItem.Text = "Συναλλασσόμενος:"
        Me.ΣυναλλασσόμενοςGUIDLayoutControlItem.TextSize = New System.Drawing.Size(92, 13)
        '
        'ΟικονομικάΣτοιχείαLayoutControlItem
        '
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.Control = Me.ΟικονομικάΣτοιχείαPictureEdit
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.CustomizationFormText = "Οικονομικά στοιχεία"
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.Location = New System.Drawing.Point(24, 24)
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.MaxSize = New System.Drawing.Size(24, 24)
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.MinSize = New System.Drawing.Size(24, 24)
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.Name = "ΟικονομικάΣτοιχείαLayoutControlItem"
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.Size = New System.Drawing.Size(24, 24)
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.Text = "Οικονομικά στοιχεία"
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.TextToControlDistance = 0
        Me.ΟικονομικάΣτοιχείαLayoutControlItem.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(48, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(164, 24)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1088, 568)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1068, 548)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup5})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Γενικά"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΚωδΠαραστατικούLayoutControlGroup, Me.TabbedControlGroup2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1044, 502)
        Me.LayoutControlGroup2.Text = "Γενικά"
        '
        'ΚωδΠαραστατικούLayoutControlGroup
        '
        Me.ΚωδΠαραστατικούLayoutControlGroup.CustomizationFormText = "ΚωδΠαραστατικούLayoutControlGroup"
        Me.ΚωδΠαραστατικούLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.EmptySpaceItem10})
        Me.ΚωδΠαραστατικούLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.ΚωδΠαραστατικούLayoutControlGroup.Name = "ΚωδΠαραστατικούLayoutControlGroup"
        Me.ΚωδΠαραστατικούLayoutControlGroup.Size = New System.Drawing.Size(1044, 72)
        Me.ΚωδΠαραστατικούLayoutControlGroup.Text = "Παραστατικό"
        Me.ΚωδΠαραστατικούLayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ΠαραστατικόTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "Παραστατικό:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Παραστατικό:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ΗμερομηνίαΠαραστατικούDateEdit
        Me.LayoutControlItem4.CustomizationFormText = "Ημερομηνία:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(236, 24)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Ημερομηνία:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit
        Me.LayoutControlItem2.CustomizationFormText = "Κωδ.Παραστατικού:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(472, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(472, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1020, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Κωδ.Παραστατικού:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(472, 24)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(72, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(72, 10)
    End Sub

End Class
