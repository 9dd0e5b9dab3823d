Partial Class Parast
    Inherits DevExpress.XtraEditors.XtraForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()

        '
        'ΣυνΜικτόΒάροςΚιβωτίουTextEdit
        '
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Properties.ReadOnly = True
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.StyleController = Me.LayoutControl1
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.TabIndex = 49
        '
        'ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit
        '
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΣυνΚαθαρόΒάροςΚιβωτίου", True))
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Location = New System.Drawing.Point(153, 389)
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Name = "ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit"
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Properties.ReadOnly = True
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.StyleController = Me.LayoutControl1
        Me.ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.TabIndex = 48
        '
        'ΑναλογίαΜονΜέτρησηςTextEdit
        '
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΑναλογίαΜονΜέτρησης", True))
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.Location = New System.Drawing.Point(153, 322)
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.Name = "ΑναλογίαΜονΜέτρησηςTextEdit"
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.Properties.ReadOnly = True
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.StyleController = Me.LayoutControl1
        Me.ΑναλογίαΜονΜέτρησηςTextEdit.TabIndex = 47
        '
        'ΣυνΜικτόΒάροςTextEdit
        '
        Me.ΣυνΜικτόΒάροςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΣυνΜικτόΒάρος", True))
        Me.ΣυνΜικτόΒάροςTextEdit.Location = New System.Drawing.Point(153, 461)
        Me.ΣυνΜικτόΒάροςTextEdit.Name = "ΣυνΜικτόΒάροςTextEdit"
        Me.ΣυνΜικτόΒάροςTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΣυνΜικτόΒάροςTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΣυνΜικτόΒάροςTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΣυνΜικτόΒάροςTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΣυνΜικτόΒάροςTextEdit.Properties.ReadOnly = True
        Me.ΣυνΜικτόΒάροςTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.ΣυνΜικτόΒάροςTextEdit.StyleController = Me.LayoutControl1
        Me.ΣυνΜικτόΒάροςTextEdit.TabIndex = 46
        '
        'ΣυνΚαθαρόΒάροςTextEdit
        '
        Me.ΣυνΚαθαρόΒάροςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΣυνΚαθαρόΒάρος", True))
        Me.ΣυνΚαθαρόΒάροςTextEdit.Location = New System.Drawing.Point(153, 437)
        Me.ΣυνΚαθαρόΒάροςTextEdit.Name = "ΣυνΚαθαρόΒάροςTextEdit"
        Me.ΣυνΚαθαρόΒάροςTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΣυνΚαθαρόΒάροςTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΣυνΚαθαρόΒάροςTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΣυνΚαθαρόΒάροςTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΣυνΚαθαρόΒάροςTextEdit.Properties.ReadOnly = True
        Me.ΣυνΚαθαρόΒάροςTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.ΣυνΚαθαρόΒάροςTextEdit.StyleController = Me.LayoutControl1
        Me.ΣυνΚαθαρόΒάροςTextEdit.TabIndex = 45
        '
        'Αριθμός4TextEdit
        '
        Me.Αριθμός4TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "Αριθμός4", True))
        Me.Αριθμός4TextEdit.Location = New System.Drawing.Point(153, 308)
        Me.Αριθμός4TextEdit.Name = "Αριθμός4TextEdit"
        Me.Αριθμός4TextEdit.Properties.ReadOnly = True
        Me.Αριθμός4TextEdit.Size = New System.Drawing.Size(97, 20)
        Me.Αριθμός4TextEdit.StyleController = Me.LayoutControl1
        Me.Αριθμός4TextEdit.TabIndex = 44
        '
        'Αριθμός3TextEdit
        '
        Me.Αριθμός3TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "Αριθμός3", True))
        Me.Αριθμός3TextEdit.Location = New System.Drawing.Point(153, 284)
        Me.Αριθμός3TextEdit.Name = "Αριθμός3TextEdit"
        Me.Αριθμός3TextEdit.Properties.ReadOnly = True
        Me.Αριθμός3TextEdit.Size = New System.Drawing.Size(97, 20)
        Me.Αριθμός3TextEdit.StyleController = Me.LayoutControl1
        Me.Αριθμός3TextEdit.TabIndex = 43
        '
        'Αριθμός2TextEdit
        '
        Me.Αριθμός2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "Αριθμός2", True))
        Me.Αριθμός2TextEdit.Location = New System.Drawing.Point(153, 260)
        Me.Αριθμός2TextEdit.Name = "Αριθμός2TextEdit"
        Me.Αριθμός2TextEdit.Properties.ReadOnly = True
        Me.Αριθμός2TextEdit.Size = New System.Drawing.Size(97, 20)
        Me.Αριθμός2TextEdit.StyleController = Me.LayoutControl1
        Me.Αριθμός2TextEdit.TabIndex = 42
        '
        'Αριθμός1TextEdit
        '
        Me.Αριθμός1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "Αριθμός1", True))
        Me.Αριθμός1TextEdit.Location = New System.Drawing.Point(153, 236)
        Me.Αριθμός1TextEdit.Name = "Αριθμός1TextEdit"
        Me.Αριθμός1TextEdit.Properties.ReadOnly = True
        Me.Αριθμός1TextEdit.Size = New System.Drawing.Size(97, 20)
        Me.Αριθμός1TextEdit.StyleController = Me.LayoutControl1
        Me.Αριθμός1TextEdit.TabIndex = 41
        '
        'ΤιμήΜονΜέτρησηςTextEdit
        '
        Me.ΤιμήΜονΜέτρησηςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΤιμήΜονΜέτρησης", True))
        Me.ΤιμήΜονΜέτρησηςTextEdit.Location = New System.Drawing.Point(425, 231)
        Me.ΤιμήΜονΜέτρησηςTextEdit.Name = "ΤιμήΜονΜέτρησηςTextEdit"
        Me.ΤιμήΜονΜέτρησηςTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΤιμήΜονΜέτρησηςTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΤιμήΜονΜέτρησηςTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΤιμήΜονΜέτρησηςTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΤιμήΜονΜέτρησηςTextEdit.Properties.ReadOnly = True
        Me.ΤιμήΜονΜέτρησηςTextEdit.Size = New System.Drawing.Size(134, 20)
        Me.ΤιμήΜονΜέτρησηςTextEdit.StyleController = Me.LayoutControl1
        Me.ΤιμήΜονΜέτρησηςTextEdit.TabIndex = 40
        '
        'ΕιδικήΑξία2TextEdit
        '
        Me.ΕιδικήΑξία2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΕιδικήΑξία2", True))
        Me.ΕιδικήΑξία2TextEdit.Location = New System.Drawing.Point(153, 188)
        Me.ΕιδικήΑξία2TextEdit.Name = "ΕιδικήΑξία2TextEdit"
        Me.ΕιδικήΑξία2TextEdit.Properties.ReadOnly = True
        Me.ΕιδικήΑξία2TextEdit.Size = New System.Drawing.Size(97, 20)
        Me.ΕιδικήΑξία2TextEdit.StyleController = Me.LayoutControl1
        Me.ΕιδικήΑξία2TextEdit.TabIndex = 39
        '
        'ΕιδικήΑξία1TextEdit
        '
        Me.ΕιδικήΑξία1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΕιδικήΑξία1", True))
        Me.ΕιδικήΑξία1TextEdit.Location = New System.Drawing.Point(153, 164)
        Me.ΕιδικήΑξία1TextEdit.Name = "ΕιδικήΑξία1TextEdit"
        Me.ΕιδικήΑξία1TextEdit.Properties.ReadOnly = True
        Me.ΕιδικήΑξία1TextEdit.Size = New System.Drawing.Size(97, 20)
        Me.ΕιδικήΑξία1TextEdit.StyleController = Me.LayoutControl1
        Me.ΕιδικήΑξία1TextEdit.TabIndex = 38
        '
        'ΠοσοστόΕκπτ1TextEdit
        '
        Me.ΠοσοστόΕκπτ1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΠοσοστόΕκπτ1", True))
        Me.ΠοσοστόΕκπτ1TextEdit.Location = New System.Drawing.Point(425, 322)
        Me.ΠοσοστόΕκπτ1TextEdit.Name = "ΠοσοστόΕκπτ1TextEdit"
        Me.ΠοσοστόΕκπτ1TextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΠοσοστόΕκπτ1TextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΠοσοστόΕκπτ1TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΠοσοστόΕκπτ1TextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΠοσοστόΕκπτ1TextEdit.Properties.ReadOnly = True
        Me.ΠοσοστόΕκπτ1TextEdit.Size = New System.Drawing.Size(134, 20)
        Me.ΠοσοστόΕκπτ1TextEdit.StyleController = Me.LayoutControl1
        Me.ΠοσοστόΕκπτ1TextEdit.TabIndex = 34
        '
        'ΠοσότηταΜονάδαΜέτρησηςTextEdit
        '
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΠοσότηταΜονάδαΜέτρησης", True))
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Location = New System.Drawing.Point(153, 231)
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Name = "ΠοσότηταΜονάδαΜέτρησηςTextEdit"
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Properties.ReadOnly = True
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.StyleController = Me.LayoutControl1
        Me.ΠοσότηταΜονάδαΜέτρησηςTextEdit.TabIndex = 33
        '
        'ΕκτυπωμένοCheckEdit
        '
        Me.ΕκτυπωμένοCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Εκτυπωμένο", True))
        Me.ΕκτυπωμένοCheckEdit.Location = New System.Drawing.Point(141, 336)
        Me.ΕκτυπωμένοCheckEdit.Name = "ΕκτυπωμένοCheckEdit"
        Me.ΕκτυπωμένοCheckEdit.Properties.Caption = ""
        Me.ΕκτυπωμένοCheckEdit.Size = New System.Drawing.Size(89, 19)
        Me.ΕκτυπωμένοCheckEdit.StyleController = Me.LayoutControl1
        Me.ΕκτυπωμένοCheckEdit.TabIndex = 20
        '
        'ΚωδικόςΠαραστατικούGUIDLookUpEdit
        '
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΚωδικόςΠαραστατικούGUID", True))
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.EnterMoveNextControl = True
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Location = New System.Drawing.Point(141, 58)
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Name = "ΚωδικόςΠαραστατικούGUIDLookUpEdit"
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.Appearance.Options.UseFont = True
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 49, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 400, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΕναλΠεριγραφή", "Εναλ Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Εκτύπωση", "Εκτύπωση", 59, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.DropDownRows = 10
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.PopupWidth = 1000
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Size = New System.Drawing.Size(363, 20)
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.TabIndex = 0
        '
        'ΚατηγορίαΦΠΑGUIDLookUpEdit
        '
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΚατηγορίαΦΠΑGUID", True))
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Location = New System.Drawing.Point(629, 170)
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Name = "ΚατηγορίαΦΠΑGUIDLookUpEdit"
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.DataSource = Me.ΣυναλΚατΦΠΑBindingSource
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Size = New System.Drawing.Size(423, 20)
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.TabIndex = 8
        '
        'ΣυναλΚατΦΠΑBindingSource
        '
        Me.ΣυναλΚατΦΠΑBindingSource.DataMember = "ΣυναλΚατΦΠΑ"
        Me.ΣυναλΚατΦΠΑBindingSource.DataSource = Me.evteno2DataSetΠαραστ
        '
        'ΣκοπόςΔιακίνησηςButtonEdit
        '
        Me.ΣκοπόςΔιακίνησηςButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΣκοπόςΔιακίνησης", True))
        Me.ΣκοπόςΔιακίνησηςButtonEdit.Location = New System.Drawing.Point(141, 101)
        Me.ΣκοπόςΔιακίνησηςButtonEdit.Name = "ΣκοπόςΔιακίνησηςButtonEdit"
        Me.ΣκοπόςΔιακίνησηςButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ΣκοπόςΔιακίνησηςButtonEdit.Size = New System.Drawing.Size(355, 20)
        Me.ΣκοπόςΔιακίνησηςButtonEdit.StyleController = Me.LayoutControl1
        Me.ΣκοπόςΔιακίνησηςButtonEdit.TabIndex = 8
        '
        'ΣεΕκκρεμότηταCheckEdit
        '
        Me.ΣεΕκκρεμότηταCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΣεΕκκρεμότητα", True))
        Me.ΣεΕκκρεμότηταCheckEdit.Location = New System.Drawing.Point(141, 359)
        Me.ΣεΕκκρεμότηταCheckEdit.Name = "ΣεΕκκρεμότηταCheckEdit"
        Me.ΣεΕκκρεμότηταCheckEdit.Properties.Caption = ""
        Me.ΣεΕκκρεμότηταCheckEdit.Size = New System.Drawing.Size(89, 19)
        Me.ΣεΕκκρεμότηταCheckEdit.StyleController = Me.LayoutControl1
        Me.ΣεΕκκρεμότηταCheckEdit.TabIndex = 15
        '
        'ΑριθμημένοCheckEdit
        '
        Me.ΑριθμημένοCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Αριθμημένο", True))
        Me.ΑριθμημένοCheckEdit.Location = New System.Drawing.Point(141, 407)
        Me.ΑριθμημένοCheckEdit.Name = "ΑριθμημένοCheckEdit"
        Me.ΑριθμημένοCheckEdit.Properties.Caption = ""
        Me.ΑριθμημένοCheckEdit.Size = New System.Drawing.Size(89, 19)
        Me.ΑριθμημένοCheckEdit.StyleController = Me.LayoutControl1
        Me.ΑριθμημένοCheckEdit.TabIndex = 8
        '
        'ΕίναιΑκυρωμένοCheckEdit
        '
        Me.ΕίναιΑκυρωμένοCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΕίναιΑκυρωμένο", True))
        Me.ΕίναιΑκυρωμένοCheckEdit.Location = New System.Drawing.Point(363, 336)
        Me.ΕίναιΑκυρωμένοCheckEdit.Name = "ΕίναιΑκυρωμένοCheckEdit"
        Me.ΕίναιΑκυρωμένοCheckEdit.Properties.Caption = ""
        Me.ΕίναιΑκυρωμένοCheckEdit.Size = New System.Drawing.Size(133, 19)
        Me.ΕίναιΑκυρωμένοCheckEdit.StyleController = Me.LayoutControl1
        Me.ΕίναιΑκυρωμένοCheckEdit.TabIndex = 8
        '
        'ΚλειδωμένοCheckEdit
        '
        Me.ΚλειδωμένοCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Κλειδωμένο", True))
        Me.ΚλειδωμένοCheckEdit.Location = New System.Drawing.Point(141, 383)
        Me.ΚλειδωμένοCheckEdit.Name = "ΚλειδωμένοCheckEdit"
        Me.ΚλειδωμένοCheckEdit.Properties.Caption = ""
        Me.ΚλειδωμένοCheckEdit.Size = New System.Drawing.Size(89, 19)
        Me.ΚλειδωμένοCheckEdit.StyleController = Me.LayoutControl1
        Me.ΚλειδωμένοCheckEdit.TabIndex = 8
        '
        'ΚινήσειςΕιδώνGridControl
        '
        Me.ΚινήσειςΕιδώνGridControl.ContextMenuStrip = Me.GridView1_ContextMenuStrip
        Me.ΚινήσειςΕιδώνGridControl.DataSource = Me.ΚινήσειςΕιδώνBindingSource
        Me.ΚινήσειςΕιδώνGridControl.Location = New System.Drawing.Point(36, 152)
        Me.ΚινήσειςΕιδώνGridControl.MainView = Me.GridView1
        Me.ΚινήσειςΕιδώνGridControl.Name = "ΚινήσειςΕιδώνGridControl"
        Me.ΚινήσειςΕιδώνGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική, Me.RepositoryItemTextEdit_Αξία, Me.RepositoryItemTextEdit_Τιμη, Me.RepositoryItemTextEdit_Ποσοστο, Me.RepositoryItemButtonEditΜονΜέτρησης, Me.RepositoryItemMemoExEditΣχόλιο, Me.RepositoryItemButtonEditΠοσότητα})
        Me.ΚινήσειςΕιδώνGridControl.Size = New System.Drawing.Size(1016, 380)
        Me.ΚινήσειςΕιδώνGridControl.TabIndex = 7
        Me.ΚινήσειςΕιδώνGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1_ContextMenuStrip
        '
        Me.GridView1_ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem, Me.κινησηΕιδουςToolStripMenuItem, Me.υπόλοιποToolStripMenuItem, Me.ToolStripMenuItem1, Me.ειδοςToolStripMenuItem, Me.νεοΕιδοςToolStripMenuItem, Me.ToolStripMenuItem2, Me.ιστορικόΜετασχηματισμώνToolStripMenuItem, Me.ToolStripMenuItem3, Me.διαγραφήΓραμμήςToolStripMenuItem, Me.φιλτροΕύρεσηςToolStripMenuItem})
        Me.GridView1_ContextMenuStrip.Name = "ContextMenuStrip1"
        Me.GridView1_ContextMenuStrip.Size = New System.Drawing.Size(298, 198)
        '
        'προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem
        '
        Me.προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem.Name = "προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem"
        Me.προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem.Text = "Προηγούμενες κινήσεις του είδους"
        '
        'κινησηΕιδουςToolStripMenuItem
        '
        Me.κινησηΕιδουςToolStripMenuItem.Name = "κινησηΕιδουςToolStripMenuItem"
        Me.κινησηΕιδουςToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.κινησηΕιδουςToolStripMenuItem.Text = "Κίνηση είδους"
        '
        'υπόλοιποToolStripMenuItem
        '
        Me.υπόλοιποToolStripMenuItem.Name = "υπόλοιποToolStripMenuItem"
        Me.υπόλοιποToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.υπόλοιποToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.υπόλοιποToolStripMenuItem.Text = "Υπόλοιπο"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(294, 6)
        '
        'ειδοςToolStripMenuItem
        '
        Me.ειδοςToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΓενικάΣτοιχείαToolStripMenuItem, Me.BarcodesToolStripMenuItem, Me.ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem})
        Me.ειδοςToolStripMenuItem.Name = "ειδοςToolStripMenuItem"
        Me.ειδοςToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ειδοςToolStripMenuItem.Text = "Eίδος"
        '
        'ΓενικάΣτοιχείαToolStripMenuItem
        '
        Me.ΓενικάΣτοιχείαToolStripMenuItem.Name = "ΓενικάΣτοιχείαToolStripMenuItem"
        Me.ΓενικάΣτοιχείαToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ΓενικάΣτοιχείαToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ΓενικάΣτοιχείαToolStripMenuItem.Text = "Γενικά στοιχεία"
        '
        'BarcodesToolStripMenuItem
        '
        Me.BarcodesToolStripMenuItem.Name = "BarcodesToolStripMenuItem"
        Me.BarcodesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BarcodesToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.BarcodesToolStripMenuItem.Text = "Barcodes"
        '
        'ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem
        '
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem.Name = "ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem"
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem.Text = "Κωδικοποίηση προμηθευτών"
        '
        'νεοΕιδοςToolStripMenuItem
        '
        Me.νεοΕιδοςToolStripMenuItem.Name = "νεοΕιδοςToolStripMenuItem"
        Me.νεοΕιδοςToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.νεοΕιδοςToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.νεοΕιδοςToolStripMenuItem.Text = "Νέο είδος"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(294, 6)
        '
        'ιστορικόΜετασχηματισμώνToolStripMenuItem
        '
        Me.ιστορικόΜετασχηματισμώνToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΑπόToolStripMenuItem, Me.ΣεToolStripMenuItem})
        Me.ιστορικόΜετασχηματισμώνToolStripMenuItem.Name = "ιστορικόΜετασχηματισμώνToolStripMenuItem"
        Me.ιστορικόΜετασχηματισμώνToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ιστορικόΜετασχηματισμώνToolStripMenuItem.Text = "Ιστορικό μετασχηματισμών"
        '
        'ΑπόToolStripMenuItem
        '
        Me.ΑπόToolStripMenuItem.Name = "ΑπόToolStripMenuItem"
        Me.ΑπόToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.ΑπόToolStripMenuItem.Text = "Από"
        '
        'ΣεToolStripMenuItem
        '
        Me.ΣεToolStripMenuItem.Name = "ΣεToolStripMenuItem"
        Me.ΣεToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.ΣεToolStripMenuItem.Text = "Σε"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(294, 6)
        '
        'διαγραφήΓραμμήςToolStripMenuItem
        '
        Me.διαγραφήΓραμμήςToolStripMenuItem.Name = "διαγραφήΓραμμήςToolStripMenuItem"
        Me.διαγραφήΓραμμήςToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.διαγραφήΓραμμήςToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.διαγραφήΓραμμήςToolStripMenuItem.Text = "Διαγραφή γραμμής"
        '
        'φιλτροΕύρεσηςToolStripMenuItem
        '
        Me.φιλτροΕύρεσηςToolStripMenuItem.Name = "φιλτροΕύρεσηςToolStripMenuItem"
        Me.φιλτροΕύρεσηςToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.φιλτροΕύρεσηςToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.φιλτροΕύρεσηςToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.φιλτροΕύρεσηςToolStripMenuItem.Text = "Φίλτρο εύρεσης"
        '
        'GridView1
        '
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.coldt, Me.colΠαραστατικόGUID, Me.colΕίδουςGUID, Me.colΠοσότητα, Me.colΤιμή, Me.colΑξίαΕκπτωσης, Me.colΚατηγορίαΦΠΑΕιδώνGUID, Me.colΑξία, Me.colΑξίαΦΠΑ, Me.colΤελικήΑξία, Me.colΣχόλιο, Me.colΠοσοστόΕκπτωσης, Me.colΣειρά, Me.colΧρώμαGUID, Me.colΜέγεθοςGUID, Me.colΠαρτίδαςGUID, Me.colΑυτόματοΣχόλιοΓραμμής, Me.colΑΠΧ_GUID, Me.colΜονάδαΜέτρησηςGUID, Me.colΠοσότηταΜονάδαΜέτρησης, Me.colΠοσοστόΕκπτ1, Me.colΑξίαΕκπτ1, Me.colΕιδικόΚείμενο1, Me.colΕιδικόΚείμενο2, Me.colΠοσοστόΚρατήσεων, Me.colΑξίαΚρατήσεων, Me.colΕιδικήΑξία1, Me.colΕιδικήΑξία2, Me.colΕιδικήΑξία3, Me.colInt1, Me.colΣΝΕίδους, Me.colΤιμήΜονΜέτρησης, Me.colLastUpdate, Me.colNum1ForRecalc, Me.colΣυντΧρεώσηςΠοσότητας, Me.colΣυντΠίστωσηςΠοσότητας, Me.colΣυντΧρεώσηςΑξίας, Me.colΣυντΠίστωσηςΑξίας, Me.colΑκυρωμένο, Me.colΚείμενο1, Me.colΚείμενο2, Me.colΚείμενο3, Me.colΚείμενο4, Me.colΗμερομηνία1, Me.colΗμερομηνία2, Me.colΗμερομηνία3, Me.colΗμερομηνία4, Me.colΑριθμός1, Me.colΑριθμός2, Me.colΑριθμός3, Me.colΑριθμός4, Me.colΚωδικόςΕίδους, Me.colCE, Me.colΕλεγχος, Me.colΕργουGUID, Me.colΣυνΚαθαρόΒάρος, Me.colΣυνΜικτόΒάρος, Me.colΚόλα, Me.colΕίδηΚλάσηΦΠΑ, Me.colΔώρο, Me.colΠεριγραφήΕίδους, Me.colΠεριγραφήΜονΜέτρησης, Me.colΑναλογίαΜονΜέτρησης, Me.colΣυνδεδεμένοςΛογαριασμός, Me.colΣυνΚαθαρόΒάροςΚιβωτίου, Me.colΣυνΜικτόΒάροςΚιβωτίου, Me.colΣχόλιοMemo})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(797, 470, 216, 178)
        Me.GridView1.GridControl = Me.ΚινήσειςΕιδώνGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΣειρά, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'coldt
        '
        Me.coldt.FieldName = "dt"
        Me.coldt.Name = "coldt"
        Me.coldt.OptionsColumn.ReadOnly = True
        '
        'colΠαραστατικόGUID
        '
        Me.colΠαραστατικόGUID.FieldName = "ΠαραστατικόGUID"
        Me.colΠαραστατικόGUID.Name = "colΠαραστατικόGUID"
        '
        'colΕίδουςGUID
        '
        Me.colΕίδουςGUID.FieldName = "ΕίδουςGUID"
        Me.colΕίδουςGUID.Name = "colΕίδουςGUID"
        '
        'colΠοσότητα
        '
        Me.colΠοσότητα.ColumnEdit = Me.RepositoryItemButtonEditΠοσότητα
        Me.colΠοσότητα.FieldName = "Ποσότητα"
        Me.colΠοσότητα.Name = "colΠοσότητα"
        Me.colΠοσότητα.Visible = True
        Me.colΠοσότητα.VisibleIndex = 3
        Me.colΠοσότητα.Width = 69
        '
        'RepositoryItemButtonEditΠοσότητα
        '
        Me.RepositoryItemButtonEditΠοσότητα.AutoHeight = False
        Me.RepositoryItemButtonEditΠοσότητα.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditΠοσότητα.Mask.EditMask = "n2"
        Me.RepositoryItemButtonEditΠοσότητα.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemButtonEditΠοσότητα.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemButtonEditΠοσότητα.Name = "RepositoryItemButtonEditΠοσότητα"
        '
        'colΤιμή
        '
        Me.colΤιμή.ColumnEdit = Me.RepositoryItemTextEdit_Τιμη
        Me.colΤιμή.FieldName = "Τιμή"
        Me.colΤιμή.Name = "colΤιμή"
        Me.colΤιμή.Visible = True
        Me.colΤιμή.VisibleIndex = 4
        Me.colΤιμή.Width = 77
        '
        'RepositoryItemTextEdit_Τιμη
        '
        Me.RepositoryItemTextEdit_Τιμη.AutoHeight = False
        Me.RepositoryItemTextEdit_Τιμη.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit_Τιμη.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit_Τιμη.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit_Τιμη.Name = "RepositoryItemTextEdit_Τιμη"
        '
        'colΑξίαΕκπτωσης
        '
        Me.colΑξίαΕκπτωσης.Caption = "Αξ.Έκπτ."
        Me.colΑξίαΕκπτωσης.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΑξίαΕκπτωσης.FieldName = "ΑξίαΕκπτωσης"
        Me.colΑξίαΕκπτωσης.Name = "colΑξίαΕκπτωσης"
        Me.colΑξίαΕκπτωσης.Visible = True
        Me.colΑξίαΕκπτωσης.VisibleIndex = 6
        Me.colΑξίαΕκπτωσης.Width = 61
        '
        'RepositoryItemTextEdit_Αξία
        '
        Me.RepositoryItemTextEdit_Αξία.AutoHeight = False
        Me.RepositoryItemTextEdit_Αξία.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit_Αξία.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit_Αξία.Name = "RepositoryItemTextEdit_Αξία"
        '
        'colΚατηγορίαΦΠΑΕιδώνGUID
        '
        Me.colΚατηγορίαΦΠΑΕιδώνGUID.FieldName = "ΚατηγορίαΦΠΑΕιδώνGUID"
        Me.colΚατηγορίαΦΠΑΕιδώνGUID.Name = "colΚατηγορίαΦΠΑΕιδώνGUID"
        '
        'colΑξία
        '
        Me.colΑξία.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΑξία.FieldName = "Αξία"
        Me.colΑξία.Name = "colΑξία"
        Me.colΑξία.Visible = True
        Me.colΑξία.VisibleIndex = 7
        Me.colΑξία.Width = 83
        '
        'colΑξίαΦΠΑ
        '
        Me.colΑξίαΦΠΑ.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΑξίαΦΠΑ.FieldName = "ΑξίαΦΠΑ"
        Me.colΑξίαΦΠΑ.Name = "colΑξίαΦΠΑ"
        Me.colΑξίαΦΠΑ.OptionsColumn.AllowFocus = False
        Me.colΑξίαΦΠΑ.Visible = True
        Me.colΑξίαΦΠΑ.VisibleIndex = 8
        Me.colΑξίαΦΠΑ.Width = 82
        '
        'colΤελικήΑξία
        '
        Me.colΤελικήΑξία.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΤελικήΑξία.FieldName = "ΤελικήΑξία"
        Me.colΤελικήΑξία.Name = "colΤελικήΑξία"
        Me.colΤελικήΑξία.Visible = True
        Me.colΤελικήΑξία.VisibleIndex = 9
        Me.colΤελικήΑξία.Width = 97
        '
        'colΣχόλιο
        '
        Me.colΣχόλιο.FieldName = "Σχόλιο"
        Me.colΣχόλιο.Name = "colΣχόλιο"
        Me.colΣχόλιο.Visible = True
        Me.colΣχόλιο.VisibleIndex = 10
        Me.colΣχόλιο.Width = 159
        '
        'colΠοσοστόΕκπτωσης
        '
        Me.colΠοσοστόΕκπτωσης.Caption = "%Έκπτ."
        Me.colΠοσοστόΕκπτωσης.ColumnEdit = Me.RepositoryItemTextEdit_Ποσοστο
        Me.colΠοσοστόΕκπτωσης.FieldName = "ΠοσοστόΕκπτωσης"
        Me.colΠοσοστόΕκπτωσης.Name = "colΠοσοστόΕκπτωσης"
        Me.colΠοσοστόΕκπτωσης.Visible = True
        Me.colΠοσοστόΕκπτωσης.VisibleIndex = 5
        Me.colΠοσοστόΕκπτωσης.Width = 72
        '
        'RepositoryItemTextEdit_Ποσοστο
        '
        Me.RepositoryItemTextEdit_Ποσοστο.AutoHeight = False
        Me.RepositoryItemTextEdit_Ποσοστο.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit_Ποσοστο.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit_Ποσοστο.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit_Ποσοστο.Name = "RepositoryItemTextEdit_Ποσοστο"
        '
        'colΣειρά
        '
        Me.colΣειρά.FieldName = "Σειρά"
        Me.colΣειρά.Name = "colΣειρά"
        Me.colΣειρά.Width = 50
        '
        'colΧρώμαGUID
        '
        Me.colΧρώμαGUID.FieldName = "ΧρώμαGUID"
        Me.colΧρώμαGUID.Name = "colΧρώμαGUID"
        '
        'colΜέγεθοςGUID
        '
        Me.colΜέγεθοςGUID.FieldName = "ΜέγεθοςGUID"
        Me.colΜέγεθοςGUID.Name = "colΜέγεθοςGUID"
        '
        'colΠαρτίδαςGUID
        '
        Me.colΠαρτίδαςGUID.FieldName = "ΠαρτίδαςGUID"
        Me.colΠαρτίδαςGUID.Name = "colΠαρτίδαςGUID"
        '
        'colΑυτόματοΣχόλιοΓραμμής
        '
        Me.colΑυτόματοΣχόλιοΓραμμής.FieldName = "ΑυτόματοΣχόλιοΓραμμής"
        Me.colΑυτόματοΣχόλιοΓραμμής.Name = "colΑυτόματοΣχόλιοΓραμμής"
        '
        'colΑΠΧ_GUID
        '
        Me.colΑΠΧ_GUID.FieldName = "ΑΠΧ_GUID"
        Me.colΑΠΧ_GUID.Name = "colΑΠΧ_GUID"
        '
        'colΜονάδαΜέτρησηςGUID
        '
        Me.colΜονάδαΜέτρησηςGUID.FieldName = "ΜονάδαΜέτρησηςGUID"
        Me.colΜονάδαΜέτρησηςGUID.Name = "colΜονάδαΜέτρησηςGUID"
        '
        'colΠοσότηταΜονάδαΜέτρησης
        '
        Me.colΠοσότηταΜονάδαΜέτρησης.ColumnEdit = Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        Me.colΠοσότηταΜονάδαΜέτρησης.FieldName = "ΠοσότηταΜονάδαΜέτρησης"
        Me.colΠοσότηταΜονάδαΜέτρησης.Name = "colΠοσότηταΜονάδαΜέτρησης"
        '
        'RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική
        '
        Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.AutoHeight = False
        Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Name = "RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική"
        '
        'colΠοσοστόΕκπτ1
        '
        Me.colΠοσοστόΕκπτ1.ColumnEdit = Me.RepositoryItemTextEdit_Ποσοστο
        Me.colΠοσοστόΕκπτ1.FieldName = "ΠοσοστόΕκπτ1"
        Me.colΠοσοστόΕκπτ1.Name = "colΠοσοστόΕκπτ1"
        '
        'colΑξίαΕκπτ1
        '
        Me.colΑξίαΕκπτ1.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΑξίαΕκπτ1.FieldName = "ΑξίαΕκπτ1"
        Me.colΑξίαΕκπτ1.Name = "colΑξίαΕκπτ1"
        '
        'colΕιδικόΚείμενο1
        '
        Me.colΕιδικόΚείμενο1.FieldName = "ΕιδικόΚείμενο1"
        Me.colΕιδικόΚείμενο1.Name = "colΕιδικόΚείμενο1"
        '
        'colΕιδικόΚείμενο2
        '
        Me.colΕιδικόΚείμενο2.FieldName = "ΕιδικόΚείμενο2"
        Me.colΕιδικόΚείμενο2.Name = "colΕιδικόΚείμενο2"
        '
        'colΠοσοστόΚρατήσεων
        '
        Me.colΠοσοστόΚρατήσεων.ColumnEdit = Me.RepositoryItemTextEdit_Ποσοστο
        Me.colΠοσοστόΚρατήσεων.FieldName = "ΠοσοστόΚρατήσεων"
        Me.colΠοσοστόΚρατήσεων.Name = "colΠοσοστόΚρατήσεων"
        '
        'colΑξίαΚρατήσεων
        '
        Me.colΑξίαΚρατήσεων.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΑξίαΚρατήσεων.FieldName = "ΑξίαΚρατήσεων"
        Me.colΑξίαΚρατήσεων.Name = "colΑξίαΚρατήσεων"
        '
        'colΕιδικήΑξία1
        '
        Me.colΕιδικήΑξία1.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΕιδικήΑξία1.FieldName = "ΕιδικήΑξία1"
        Me.colΕιδικήΑξία1.Name = "colΕιδικήΑξία1"
        '
        'colΕιδικήΑξία2
        '
        Me.colΕιδικήΑξία2.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΕιδικήΑξία2.FieldName = "ΕιδικήΑξία2"
        Me.colΕιδικήΑξία2.Name = "colΕιδικήΑξία2"
        '
        'colΕιδικήΑξία3
        '
        Me.colΕιδικήΑξία3.ColumnEdit = Me.RepositoryItemTextEdit_Αξία
        Me.colΕιδικήΑξία3.FieldName = "ΕιδικήΑξία3"
        Me.colΕιδικήΑξία3.Name = "colΕιδικήΑξία3"
        '
        'colInt1
        '
        Me.colInt1.FieldName = "Int1"
        Me.colInt1.Name = "colInt1"
        '
        'colΣΝΕίδους
        '
        Me.colΣΝΕίδους.FieldName = "ΣΝΕίδους"
        Me.colΣΝΕίδους.Name = "colΣΝΕίδους"
        '
        'colΤιμήΜονΜέτρησης
        '
        Me.colΤιμήΜονΜέτρησης.ColumnEdit = Me.RepositoryItemTextEdit_Τιμη
        Me.colΤιμήΜονΜέτρησης.FieldName = "ΤιμήΜονΜέτρησης"
        Me.colΤιμήΜονΜέτρησης.Name = "colΤιμήΜονΜέτρησης"
        '
        'colLastUpdate
        '
        Me.colLastUpdate.FieldName = "LastUpdate"
        Me.colLastUpdate.Name = "colLastUpdate"
        '
        'colNum1ForRecalc
        '
        Me.colNum1ForRecalc.FieldName = "Num1ForRecalc"
        Me.colNum1ForRecalc.Name = "colNum1ForRecalc"
        '
        'colΣυντΧρεώσηςΠοσότητας
        '
        Me.colΣυντΧρεώσηςΠοσότητας.FieldName = "ΣυντΧρεώσηςΠοσότητας"
        Me.colΣυντΧρεώσηςΠοσότητας.Name = "colΣυντΧρεώσηςΠοσότητας"
        '
        'colΣυντΠίστωσηςΠοσότητας
        '
        Me.colΣυντΠίστωσηςΠοσότητας.FieldName = "ΣυντΠίστωσηςΠοσότητας"
        Me.colΣυντΠίστωσηςΠοσότητας.Name = "colΣυντΠίστωσηςΠοσότητας"
        '
        'colΣυντΧρεώσηςΑξίας
        '
        Me.colΣυντΧρεώσηςΑξίας.FieldName = "ΣυντΧρεώσηςΑξίας"
        Me.colΣυντΧρεώσηςΑξίας.Name = "colΣυντΧρεώσηςΑξίας"
        '
        'colΣυντΠίστωσηςΑξίας
        '
        Me.colΣυντΠίστωσηςΑξίας.FieldName = "ΣυντΠίστωσηςΑξίας"
        Me.colΣυντΠίστωσηςΑξίας.Name = "colΣυντΠίστωσηςΑξίας"
        '
        'colΑκυρωμένο
        '
        Me.colΑκυρωμένο.FieldName = "Ακυρωμένο"
        Me.colΑκυρωμένο.Name = "colΑκυρωμένο"
        '
        'colΚείμενο1
        '
        Me.colΚείμενο1.FieldName = "Κείμενο1"
        Me.colΚείμενο1.Name = "colΚείμενο1"
        '
        'colΚείμενο2
        '
        Me.colΚείμενο2.FieldName = "Κείμενο2"
        Me.colΚείμενο2.Name = "colΚείμενο2"
        '
        'colΚείμενο3
        '
        Me.colΚείμενο3.FieldName = "Κείμενο3"
        Me.colΚείμενο3.Name = "colΚείμενο3"
        '
        'colΚείμενο4
        '
        Me.colΚείμενο4.FieldName = "Κείμενο4"

    End Sub
End Class
