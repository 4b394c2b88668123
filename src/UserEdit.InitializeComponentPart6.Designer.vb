Partial Class UserEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserEdit))
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.Label84)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.UserEpidomaKEAFromDateTimePicker)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.Label85)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.Label86)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.UserEpidomaKEAAitisiNoTextBox)
        Me.UserEpidomaKEAGroupBox.Location = New System.Drawing.Point(8, 6)
        Me.UserEpidomaKEAGroupBox.Name = "UserEpidomaKEAGroupBox"
        Me.UserEpidomaKEAGroupBox.Size = New System.Drawing.Size(514, 242)
        Me.UserEpidomaKEAGroupBox.TabIndex = 62
        Me.UserEpidomaKEAGroupBox.TabStop = False
        Me.UserEpidomaKEAGroupBox.Text = "Ελάχιστο Εγγυημένο Εισόδημα (ΚΕΑ)"
        '
        'Help_UserEpidomaKEAToPictureBox
        '
        Me.Help_UserEpidomaKEAToPictureBox.Image = My.Resources.Resources.help32
        Me.Help_UserEpidomaKEAToPictureBox.Location = New System.Drawing.Point(371, 171)
        Me.Help_UserEpidomaKEAToPictureBox.Name = "Help_UserEpidomaKEAToPictureBox"
        Me.Help_UserEpidomaKEAToPictureBox.Size = New System.Drawing.Size(22, 22)
        Me.Help_UserEpidomaKEAToPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Help_UserEpidomaKEAToPictureBox.TabIndex = 77
        Me.Help_UserEpidomaKEAToPictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_UserEpidomaKEAToPictureBox, "Η αίτηση γίνεται τον επόμενο μήνα της λήξης του επιδόματος")
        '
        'UserEpidomaKEAMoneyNumericUpDown
        '
        Me.UserEpidomaKEAMoneyNumericUpDown.DecimalPlaces = 2
        Me.UserEpidomaKEAMoneyNumericUpDown.Location = New System.Drawing.Point(162, 206)
        Me.UserEpidomaKEAMoneyNumericUpDown.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.UserEpidomaKEAMoneyNumericUpDown.Name = "UserEpidomaKEAMoneyNumericUpDown"
        Me.UserEpidomaKEAMoneyNumericUpDown.Size = New System.Drawing.Size(80, 22)
        Me.UserEpidomaKEAMoneyNumericUpDown.TabIndex = 68
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(7, 206)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(148, 21)
        Me.Label88.TabIndex = 69
        Me.Label88.Text = "Ποσό (σε €):"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpidomaKEAStateComboBox
        '
        Me.UserEpidomaKEAStateComboBox.FormattingEnabled = True
        Me.UserEpidomaKEAStateComboBox.Items.AddRange(New Object() {"Εγκεκριμένη", "Ακυρωμένη", "Λήξη Ισχύος Δικαιώματος", "Σε Ανάκληση", "Παρωχημένη"})
        Me.UserEpidomaKEAStateComboBox.Location = New System.Drawing.Point(163, 101)
        Me.UserEpidomaKEAStateComboBox.Name = "UserEpidomaKEAStateComboBox"
        Me.UserEpidomaKEAStateComboBox.Size = New System.Drawing.Size(345, 24)
        Me.UserEpidomaKEAStateComboBox.TabIndex = 67
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(7, 101)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(148, 21)
        Me.Label87.TabIndex = 66
        Me.Label87.Text = "Κατάσταση αίτησης:"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip10
        '
        Me.ToolStrip10.BackgroundImage = My.Resources.Resources.logos_opeka_eee
        Me.ToolStrip10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStrip10.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserEpidomaKEAGetOPEKAToolStripButton, Me.ToolStripSeparator13, Me.UserEpidomaKEAGotoOPEKAToolStripButton, Me.ToolStripSeparator17, Me.Clear_UserEpidomaKEAToolStripButton, Me.UserEpidomaKEAInfoDateToolStripLabel})
        Me.ToolStrip10.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.Size = New System.Drawing.Size(508, 27)
        Me.ToolStrip10.TabIndex = 65
        Me.ToolStrip10.Text = "ToolStrip2"
        '
        'UserEpidomaKEAGetOPEKAToolStripButton
        '
        Me.UserEpidomaKEAGetOPEKAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaKEAGetOPEKAToolStripButton.Image = My.Resources.Resources.logos_opeka
        Me.UserEpidomaKEAGetOPEKAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaKEAGetOPEKAToolStripButton.Name = "UserEpidomaKEAGetOPEKAToolStripButton"
        Me.UserEpidomaKEAGetOPEKAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaKEAGetOPEKAToolStripButton.Text = "ToolStripButton1"
        Me.UserEpidomaKEAGetOPEKAToolStripButton.ToolTipText = "Άντληση στοιχείων επιδόματος ΚΕΑ"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 27)
        '
        'UserEpidomaKEAGotoOPEKAToolStripButton
        '
        Me.UserEpidomaKEAGotoOPEKAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaKEAGotoOPEKAToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UserEpidomaKEAGotoOPEKAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaKEAGotoOPEKAToolStripButton.Name = "UserEpidomaKEAGotoOPEKAToolStripButton"
        Me.UserEpidomaKEAGotoOPEKAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaKEAGotoOPEKAToolStripButton.Text = "ToolStripButton3"
        Me.UserEpidomaKEAGotoOPEKAToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας ΚΕΑ"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 27)
        '
        'Clear_UserEpidomaKEAToolStripButton
        '
        Me.Clear_UserEpidomaKEAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Clear_UserEpidomaKEAToolStripButton.Image = My.Resources.Resources.clear16
        Me.Clear_UserEpidomaKEAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Clear_UserEpidomaKEAToolStripButton.Name = "Clear_UserEpidomaKEAToolStripButton"
        Me.Clear_UserEpidomaKEAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Clear_UserEpidomaKEAToolStripButton.Text = "ToolStripButton1"
        Me.Clear_UserEpidomaKEAToolStripButton.ToolTipText = "Καθαρισμός όλων"
        '
        'UserEpidomaKEAInfoDateToolStripLabel
        '
        Me.UserEpidomaKEAInfoDateToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserEpidomaKEAInfoDateToolStripLabel.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.UserEpidomaKEAInfoDateToolStripLabel.Name = "UserEpidomaKEAInfoDateToolStripLabel"
        Me.UserEpidomaKEAInfoDateToolStripLabel.Size = New System.Drawing.Size(102, 24)
        Me.UserEpidomaKEAInfoDateToolStripLabel.Text = "ToolStripLabel1"
        Me.UserEpidomaKEAInfoDateToolStripLabel.ToolTipText = "Τελευταία ενημέρωση."
        '
        'Clear_UserEpidomaKEAToButton
        '
        Me.Clear_UserEpidomaKEAToButton.Image = CType(resources.GetObject("Clear_UserEpidomaKEAToButton.Image"), System.Drawing.Image)
        Me.Clear_UserEpidomaKEAToButton.Location = New System.Drawing.Point(337, 171)
        Me.Clear_UserEpidomaKEAToButton.Margin = New System.Windows.Forms.Padding(4)
        Me.Clear_UserEpidomaKEAToButton.Name = "Clear_UserEpidomaKEAToButton"
        Me.Clear_UserEpidomaKEAToButton.Size = New System.Drawing.Size(27, 25)
        Me.Clear_UserEpidomaKEAToButton.TabIndex = 4
        Me.Clear_UserEpidomaKEAToButton.UseVisualStyleBackColor = True
        '
        'Clear_UserEpidomaKEAFromButton
        '
        Me.Clear_UserEpidomaKEAFromButton.Image = CType(resources.GetObject("Clear_UserEpidomaKEAFromButton.Image"), System.Drawing.Image)
        Me.Clear_UserEpidomaKEAFromButton.Location = New System.Drawing.Point(337, 136)
        Me.Clear_UserEpidomaKEAFromButton.Margin = New System.Windows.Forms.Padding(4)
        Me.Clear_UserEpidomaKEAFromButton.Name = "Clear_UserEpidomaKEAFromButton"
        Me.Clear_UserEpidomaKEAFromButton.Size = New System.Drawing.Size(27, 25)
        Me.Clear_UserEpidomaKEAFromButton.TabIndex = 2
        Me.Clear_UserEpidomaKEAFromButton.UseVisualStyleBackColor = True
        '
        'UserEpidomaKEAToDateTimePicker
        '
        Me.UserEpidomaKEAToDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserEpidomaKEAToDateTimePicker.Location = New System.Drawing.Point(163, 171)
        Me.UserEpidomaKEAToDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaKEAToDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEpidomaKEAToDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEpidomaKEAToDateTimePicker.Name = "UserEpidomaKEAToDateTimePicker"
        Me.UserEpidomaKEAToDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEpidomaKEAToDateTimePicker.TabIndex = 3
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(7, 171)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(148, 21)
        Me.Label84.TabIndex = 64
        Me.Label84.Text = "Έως:"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpidomaKEAFromDateTimePicker
        '
        Me.UserEpidomaKEAFromDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserEpidomaKEAFromDateTimePicker.Location = New System.Drawing.Point(163, 136)
        Me.UserEpidomaKEAFromDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaKEAFromDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEpidomaKEAFromDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEpidomaKEAFromDateTimePicker.Name = "UserEpidomaKEAFromDateTimePicker"
        Me.UserEpidomaKEAFromDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEpidomaKEAFromDateTimePicker.TabIndex = 1
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(7, 136)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(148, 21)
        Me.Label85.TabIndex = 63
        Me.Label85.Text = "Από:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(7, 66)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(148, 21)
        Me.Label86.TabIndex = 62
        Me.Label86.Text = "Αριθμός αίτησης:"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpidomaKEAAitisiNoTextBox
        '
        Me.UserEpidomaKEAAitisiNoTextBox.Location = New System.Drawing.Point(163, 66)
        Me.UserEpidomaKEAAitisiNoTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaKEAAitisiNoTextBox.Name = "UserEpidomaKEAAitisiNoTextBox"
        Me.UserEpidomaKEAAitisiNoTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaKEAAitisiNoTextBox.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.UserNotesTextBox)
        Me.TabPage8.ImageIndex = 9
        Me.TabPage8.Location = New System.Drawing.Point(4, 39)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.ToolTipText = "Σημειώσεις"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'UserNotesTextBox
        '
        Me.UserNotesTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserNotesTextBox.Location = New System.Drawing.Point(0, 0)
        Me.UserNotesTextBox.MaxLength = 9999999
        Me.UserNotesTextBox.Multiline = True
        Me.UserNotesTextBox.Name = "UserNotesTextBox"
        Me.UserNotesTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.UserNotesTextBox.Size = New System.Drawing.Size(1095, 583)
        Me.UserNotesTextBox.TabIndex = 0
        '
        'UserImageList
        '
        Me.UserImageList.ImageStream = CType(resources.GetObject("UserImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.UserImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.UserImageList.Images.SetKeyName(0, "usertab_basicinfo16.png")
        Me.UserImageList.Images.SetKeyName(1, "usertab_home16.png")
        Me.UserImageList.Images.SetKeyName(2, "usertab_selfemployed32.png")
        Me.UserImageList.Images.SetKeyName(3, "usertab_jobnewspaper32.png")
        Me.UserImageList.Images.SetKeyName(4, "usertab_lock16.png")
        Me.UserImageList.Images.SetKeyName(5, "usertab_family16.png")
        Me.UserImageList.Images.SetKeyName(6, "usertab_foreigners32.png")
        Me.UserImageList.Images.SetKeyName(7, "usertab_car16.png")
        Me.UserImageList.Images.SetKeyName(8, "usertab_allowances32.png")
        Me.UserImageList.Images.SetKeyName(9, "documents32.png")
        Me.UserImageList.Images.SetKeyName(10, "usertab_disability32.png")
        '
        'ToolsToolStrip
        '
        Me.ToolsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetAADEInfoToolStripDropDownButton, Me.GetEMEPInfoToolStripButton, Me.ToolStripSeparator1, Me.AddAMAToolStripButton, Me.ClearToolStripButton})
        Me.ToolsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolsToolStrip.Name = "ToolsToolStrip"
        Me.ToolsToolStrip.Size = New System.Drawing.Size(1103, 59)
        Me.ToolsToolStrip.TabIndex = 8
        Me.ToolsToolStrip.Text = "ToolStrip1"
        '
        'GetAADEInfoToolStripDropDownButton
        '
        Me.GetAADEInfoToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetAADEInfo_FastToolStripMenuItem, Me.GetAADEInfo_AllToolStripMenuItem})
        Me.GetAADEInfoToolStripDropDownButton.Image = My.Resources.Resources.logos_aade
        Me.GetAADEInfoToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GetAADEInfoToolStripDropDownButton.Name = "GetAADEInfoToolStripDropDownButton"
        Me.GetAADEInfoToolStripDropDownButton.Size = New System.Drawing.Size(124, 56)
        Me.GetAADEInfoToolStripDropDownButton.Text = "Άντληση ΑΑΔΕ"
        Me.GetAADEInfoToolStripDropDownButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GetAADEInfo_FastToolStripMenuItem
        '
        Me.GetAADEInfo_FastToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.GetAADEInfo_FastToolStripMenuItem.Name = "GetAADEInfo_FastToolStripMenuItem"
        Me.GetAADEInfo_FastToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.GetAADEInfo_FastToolStripMenuItem.Text = "Γρήγορη άντληση"
        '
        'GetAADEInfo_AllToolStripMenuItem
        '
        Me.GetAADEInfo_AllToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.GetAADEInfo_AllToolStripMenuItem.Name = "GetAADEInfo_AllToolStripMenuItem"
        Me.GetAADEInfo_AllToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.GetAADEInfo_AllToolStripMenuItem.Text = "Πλήρης άντληση"
        '
        'GetEMEPInfoToolStripButton
        '
        Me.GetEMEPInfoToolStripButton.Image = CType(resources.GetObject("GetEMEPInfoToolStripButton.Image"), System.Drawing.Image)
        Me.GetEMEPInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GetEMEPInfoToolStripButton.Name = "GetEMEPInfoToolStripButton"
        Me.GetEMEPInfoToolStripButton.Size = New System.Drawing.Size(114, 56)
        Me.GetEMEPInfoToolStripButton.Text = "Άντληση ΕΜΕπ"
        Me.GetEMEPInfoToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.GetEMEPInfoToolStripButton.ToolTipText = "Άντληση από ΕΜΕπ"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 59)
        '
        'AddAMAToolStripButton
        '
        Me.AddAMAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddAMAToolStripButton.Image = My.Resources.Resources.logos_ika48
        Me.AddAMAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddAMAToolStripButton.Name = "AddAMAToolStripButton"
        Me.AddAMAToolStripButton.Size = New System.Drawing.Size(36, 56)
        Me.AddAMAToolStripButton.Text = "ToolStripButton1"
        Me.AddAMAToolStripButton.ToolTipText = "Εύρεση Α.Μ. ΙΚΑ"
        Me.AddAMAToolStripButton.Visible = False
        '
        'ClearToolStripButton
        '
        Me.ClearToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ClearToolStripButton.Name = "ClearToolStripButton"
        Me.ClearToolStripButton.Size = New System.Drawing.Size(149, 56)
        Me.ClearToolStripButton.Text = "Καθαρισμός πεδίων"
        Me.ClearToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'HelpToolTip
        '
        Me.HelpToolTip.AutomaticDelay = 100
        Me.HelpToolTip.AutoPopDelay = 10000
        Me.HelpToolTip.InitialDelay = 100
        Me.HelpToolTip.IsBalloon = True
        Me.HelpToolTip.ReshowDelay = 20
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.Location = New System.Drawing.Point(559, 693)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(69, 62)
        Me.Cancel.TabIndex = 12
        '
        'OK
        '
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.Location = New System.Drawing.Point(467, 693)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(69, 62)
        Me.OK.TabIndex = 11
        '
        'UserEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(1103, 768)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.UserEditTabControl)
        Me.Controls.Add(Me.ToolsToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Καρτέλα χρήστη"
        Me.UserEditTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Help_AFMPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.UserBasicHomeDetailsGroupBox.ResumeLayout(False)
        Me.UserBasicHomeDetailsGroupBox.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        CType(Me.Help_EletricityNumberPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserHomeSizeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UserForeignerGroupBox.ResumeLayout(False)
        Me.UserForeignerGroupBox.PerformLayout()
        Me.UserRentalInfoGroupBox.ResumeLayout(False)
        Me.UserRentalInfoGroupBox.PerformLayout()
        Me.RentalInfoToolStrip.ResumeLayout(False)
        Me.RentalInfoToolStrip.PerformLayout()
        CType(Me.Help_OwnerAFMPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UserMineInfoGroupBox.ResumeLayout(False)
        Me.UserMineInfoGroupBox.PerformLayout()
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.UserWorkSelfGroupBox.ResumeLayout(False)
        Me.UserWorkSelfGroupBox.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.UserWorkSelf_KADGroupBox.ResumeLayout(False)
        Me.UserWorkSelf_KADGroupBox.PerformLayout()
        Me.UserWorkSelf_KADContextMenuStrip.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.UserWorkUnemployedGroupBox.ResumeLayout(False)
        Me.UserWorkUnemployedGroupBox.PerformLayout()
        Me.UnemployedToolStrip.ResumeLayout(False)
        Me.UnemployedToolStrip.PerformLayout()
        Me.UserWorkEmployeeGroupBox.ResumeLayout(False)
        Me.UserWorkEmployeeGroupBox.PerformLayout()
        Me.BossToolStrip.ResumeLayout(False)
        Me.BossToolStrip.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Codes_OtherGroupBox.ResumeLayout(False)
        Me.Codes_OtherGroupBox.PerformLayout()
        Me.Codes_OtherToolStrip.ResumeLayout(False)
        Me.Codes_OtherToolStrip.PerformLayout()
        Me.Codes_OtherStatusStrip.ResumeLayout(False)
        Me.Codes_OtherStatusStrip.PerformLayout()
        Me.Codes_TaxisnetGroupBox.ResumeLayout(False)
        Me.Codes_TaxisnetGroupBox.PerformLayout()
        Me.Codes_HospitalsGroupBox.ResumeLayout(False)
        Me.Codes_HospitalsGroupBox.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.UserChildrenInfoGroupBox.ResumeLayout(False)
        Me.UserChildrenInfoGroupBox.PerformLayout()
        Me.UserChildrenInfoToolStrip.ResumeLayout(False)
        Me.UserChildrenInfoToolStrip.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.UserSoulmateInfoGroupBox.ResumeLayout(False)
        Me.UserSoulmateInfoGroupBox.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.UserForeigner_ResidencePermitGroupBox.ResumeLayout(False)
        Me.UserForeigner_ResidencePermitGroupBox.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.UserForeigner_PassportGroupBox.ResumeLayout(False)
        Me.UserForeigner_PassportGroupBox.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.UserCarsInfoGroupBox.ResumeLayout(False)
        Me.UserCarsInfoGroupBox.PerformLayout()
        Me.CarsOptionsContextMenuStrip.ResumeLayout(False)
        Me.UserCarsInfoToolStrip.ResumeLayout(False)
        Me.UserCarsInfoToolStrip.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.UserDisabilityLevelNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.UserEpidomaA21GroupBox.ResumeLayout(False)
        Me.UserEpidomaA21GroupBox.PerformLayout()
        CType(Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserEpidomaA21MoneyCalculationNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip14.ResumeLayout(False)
        Me.ToolStrip14.PerformLayout()
        Me.UserEpidomaThermansiGroupBox.ResumeLayout(False)
        Me.UserEpidomaThermansiGroupBox.PerformLayout()
        Me.ToolStrip13.ResumeLayout(False)
        Me.ToolStrip13.PerformLayout()
        Me.UserEpidomaKOTGroupBox.ResumeLayout(False)
        Me.UserEpidomaKOTGroupBox.PerformLayout()
        Me.ToolStrip12.ResumeLayout(False)
        Me.ToolStrip12.PerformLayout()
        Me.UserEpidomaStegasiGroupBox.ResumeLayout(False)
        Me.UserEpidomaStegasiGroupBox.PerformLayout()
        CType(Me.Help_UserEpidomaStegasiToPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserEpidomaStegasiMoneyNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip11.ResumeLayout(False)
        Me.ToolStrip11.PerformLayout()
        Me.UserEpidomaKEAGroupBox.ResumeLayout(False)
        Me.UserEpidomaKEAGroupBox.PerformLayout()
        CType(Me.Help_UserEpidomaKEAToPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserEpidomaKEAMoneyNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.ToolsToolStrip.ResumeLayout(False)
        Me.ToolsToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
