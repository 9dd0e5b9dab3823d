Partial Class ΠαραστατικάΠαράμετροι
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.LayoutControlGroup4.Size = New System.Drawing.Size(594, 47)
        Me.LayoutControlGroup4.Text = "Προτείνεται η εκτύπωση:"
        Me.LayoutControlGroup4.TextVisible = False
        Me.LayoutControlItem16.Control = Me.ΕκτύπωσηCheckEdit
        Me.LayoutControlItem16.CustomizationFormText = "Εκτύπωση:"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(570, 23)
        Me.LayoutControlItem16.Text = "Εκτυπώνεται:"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(114, 13)
        Me.ΧρήμαLayoutControlGroup.CustomizationFormText = "Χρήμα"
        Me.ΧρήμαLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup8})
        Me.ΧρήμαLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.ΧρήμαLayoutControlGroup.Name = "ΧρήμαLayoutControlGroup"
        Me.ΧρήμαLayoutControlGroup.Size = New System.Drawing.Size(594, 395)
        Me.ΧρήμαLayoutControlGroup.Text = "Χρήμα"
        Me.LayoutControlGroup6.CustomizationFormText = "Χρηματικός λογαριασμός"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.EmptySpaceItem9})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(594, 67)
        Me.LayoutControlGroup6.Text = "Χρηματικός λογαριασμός"
        Me.LayoutControlItem18.Control = Me.ΧρΛογαριασμόςGUIDLookUpEdit
        Me.LayoutControlItem18.CustomizationFormText = "Χρηματικός Λογ/σμός:"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem18.Text = "Λογαριασμός:"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(114, 13)
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(333, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(237, 24)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup8.CustomizationFormText = "Αν επηρεάζει κατάσταση αξιογράφου"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.EmptySpaceItem7, Me.EmptySpaceItem8})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 67)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(594, 328)
        Me.LayoutControlGroup8.Text = "Αν επηρεάζει κατάσταση αξιογράφου"
        Me.LayoutControlItem35.Control = Me.ΧρήματαΚαταστάσειςLookUpEdit
        Me.LayoutControlItem35.CustomizationFormText = "Κατάσταση:"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(336, 24)
        Me.LayoutControlItem35.Text = "Κατάσταση:"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(114, 13)
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(570, 261)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(336, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(234, 24)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.Control = Me.ΚωδικόςTextEdit
        Me.LayoutControlItem2.CustomizationFormText = "Κωδικός:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Κωδικός:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItem3.Control = Me.ΠεριγραφήTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "Περιγραφή:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(491, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(491, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(618, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Περιγραφή:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItem7.Control = Me.ΑνενεργόCheckEdit
        Me.LayoutControlItem7.CustomizationFormText = "Ανενεργό:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(245, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(373, 24)
        Me.LayoutControlItem7.Text = "Ανενεργό:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItem4.Control = Me.ΕναλΠεριγραφήTextEdit
        Me.LayoutControlItem4.CustomizationFormText = "Εναλ Περιγραφή:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(491, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(491, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(618, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Εναλ Περιγραφή:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(114, 13)
        '
        'ΠαραστατικάΠαράμετροιTableAdapter
        '
        Me.ΠαραστατικάΠαράμετροιTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = GaltaRix.evteno2DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΕίδηΚατΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚλάσηΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΠαραστατικάΟμάδαTableAdapter = Nothing
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιTableAdapter = Me.ΠαραστατικάΠαράμετροιTableAdapter
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter = Nothing
        Me.TableAdapterManager.ΣυναλΚατΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΤρόποιΠληρωμήςTableAdapter = Nothing
        Me.TableAdapterManager.ΧρήματαΚαταστάσειςTableAdapter = Nothing
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.Location = New System.Drawing.Point(856, 576)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(101, 34)
        Me.SimpleButton2.TabIndex = 5
        Me.SimpleButton2.Text = "Άκυρο"
        '
        'ΑποθήκευσηSimpleButton
        '
        Me.ΑποθήκευσηSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΑποθήκευσηSimpleButton.Location = New System.Drawing.Point(985, 576)
        Me.ΑποθήκευσηSimpleButton.Name = "ΑποθήκευσηSimpleButton"
        Me.ΑποθήκευσηSimpleButton.Size = New System.Drawing.Size(101, 34)
        Me.ΑποθήκευσηSimpleButton.TabIndex = 4
        Me.ΑποθήκευσηSimpleButton.Text = "ΟΚ"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΝέαΕγγραφήToolStripButton, Me.ΔιαγραφήToolStripButton, Me.ΕκτύπωηToolStripButton})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1098, 25)
        Me.BindingNavigator1.TabIndex = 8
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'ΝέαΕγγραφήToolStripButton
        '
        Me.ΝέαΕγγραφήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΝέαΕγγραφήToolStripButton.Name = "ΝέαΕγγραφήToolStripButton"
        Me.ΝέαΕγγραφήToolStripButton.Size = New System.Drawing.Size(82, 22)
        Me.ΝέαΕγγραφήToolStripButton.Text = "Νέα εγγραφή"
        '
        'ΔιαγραφήToolStripButton
        '
        Me.ΔιαγραφήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΔιαγραφήToolStripButton.Name = "ΔιαγραφήToolStripButton"
        Me.ΔιαγραφήToolStripButton.Size = New System.Drawing.Size(65, 22)
        Me.ΔιαγραφήToolStripButton.Text = "Διαγραφή"
        '
        'ΕκτύπωηToolStripButton
        '
        Me.ΕκτύπωηToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ΕκτύπωηToolStripButton.Enabled = False
        Me.ΕκτύπωηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΕκτύπωηToolStripButton.Name = "ΕκτύπωηToolStripButton"
        Me.ΕκτύπωηToolStripButton.Size = New System.Drawing.Size(69, 22)
        Me.ΕκτύπωηToolStripButton.Text = "Εκτύπωση"
        '
        'ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter
        '
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.ClearBeforeFill = True
        '
        'ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter
        '
        Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter.ClearBeforeFill = True
        '
        'ΠαραστατικάΟμάδαTableAdapter
        '
        Me.ΠαραστατικάΟμάδαTableAdapter.ClearBeforeFill = True
        '
        'ΕίδηΑποθήκεςTableAdapter
        '
        Me.ΕίδηΑποθήκεςTableAdapter.ClearBeforeFill = True
        '
        'ΧρήματαΚαταστάσειςTableAdapter
        '
        Me.ΧρήματαΚαταστάσειςTableAdapter.ClearBeforeFill = True
        '
        'ΠαραστατικάΠαράμετροι
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 622)
        Me.ControlBox = False
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.ΑποθήκευσηSimpleButton)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ΠαραστατικάΠαράμετροι"
        Me.Text = "Παράμετροι παραστατικών"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.ΠαραστατικάΠαράμετροιGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewΠαραστΠαραμ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιGUIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastUpdateDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastUpdateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήματαΚαταστάσειςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήματαΚαταστάσειςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΠΧ_GUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΑποθήκεςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Evteno2DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pdf_ΦάκελοςButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠεριγραφήΕντύπουTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΝαΕκτυπωθείCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕκτυπωτήςComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΦόρμαΕκτύπωσηςComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣειράSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑντίγραφοΛεκτικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤίτλοςΑντιγράφουTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρΛογαριασμόςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridViewΕκτυπΕντυπων, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕκτύπωσηCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑυτόματηΑρίθμησηCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣκοπόςΔιακίνησηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕκκρεμότηταCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕπιρεάζειGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΓΓΠΣΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator3.ResumeLayout(False)
        Me.BindingNavigator3.PerformLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        CType(Me.ΕναλΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑνενεργόCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΒασικάLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕκτύπωσηLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕντυπαTabbedControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛίσταΕντύπωνLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήμαLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
