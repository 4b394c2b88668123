Partial Class UserEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserEdit))
        Me.UserCarInfo_AADEGetPlatesToolStripButton.ToolTipText = "Άντληση πινακίδων από ΑΑΔΕ"
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 27)
        Me.UserCarInfo_GovInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserCarInfo_GovInfoToolStripButton.Image = CType(resources.GetObject("UserCarInfo_GovInfoToolStripButton.Image"), System.Drawing.Image)
        Me.UserCarInfo_GovInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserCarInfo_GovInfoToolStripButton.Name = "UserCarInfo_GovInfoToolStripButton"
        Me.UserCarInfo_GovInfoToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserCarInfo_GovInfoToolStripButton.Text = "ToolStripButton1"
        Me.UserCarInfo_GovInfoToolStripButton.ToolTipText = "Άντληση από Gov GR"
        Me.UserCarInfo_LoadHICInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserCarInfo_LoadHICInfoToolStripButton.Image = My.Resources.Resources.carinsurance32
        Me.UserCarInfo_LoadHICInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserCarInfo_LoadHICInfoToolStripButton.Name = "UserCarInfo_LoadHICInfoToolStripButton"
        Me.UserCarInfo_LoadHICInfoToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserCarInfo_LoadHICInfoToolStripButton.Text = "ToolStripButton2"
        Me.UserCarInfo_LoadHICInfoToolStripButton.ToolTipText = "Άντληση στοιχείων από υπηρεσία Ασφαλιστικών Εταιριών"
        Me.UserCarLicenceEndDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserCarLicenceEndDateDateTimePicker.Location = New System.Drawing.Point(231, 513)
        Me.UserCarLicenceEndDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserCarLicenceEndDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserCarLicenceEndDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserCarLicenceEndDateDateTimePicker.Name = "UserCarLicenceEndDateDateTimePicker"
        Me.UserCarLicenceEndDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.UserCarLicenceEndDateDateTimePicker.TabIndex = 54
        Me.Label47.Location = New System.Drawing.Point(9, 516)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(214, 21)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "Ημερ/νία λήξης διπλώματος:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ClearLicenceEndDateButton.Image = CType(resources.GetObject("ClearLicenceEndDateButton.Image"), System.Drawing.Image)
        Me.ClearLicenceEndDateButton.Location = New System.Drawing.Point(400, 513)
        Me.ClearLicenceEndDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearLicenceEndDateButton.Name = "ClearLicenceEndDateButton"
        Me.ClearLicenceEndDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearLicenceEndDateButton.TabIndex = 55
        Me.ClearLicenceEndDateButton.UseVisualStyleBackColor = True
        Me.TabPage11.Controls.Add(Me.GroupBox8)
        Me.TabPage11.ImageIndex = 10
        Me.TabPage11.Location = New System.Drawing.Point(4, 39)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.ToolTipText = "Αναπηρία"
        Me.TabPage11.UseVisualStyleBackColor = True
        Me.GroupBox8.Controls.Add(Me.UserDisabilityActiveCheckBox)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.UserDisabilityLevelNumericUpDown)
        Me.GroupBox8.Controls.Add(Me.ToolStrip2)
        Me.GroupBox8.Controls.Add(Me.Clear_UserDisabilityToButton)
        Me.GroupBox8.Controls.Add(Me.Clear_UserDisabilityFromButton)
        Me.GroupBox8.Controls.Add(Me.UserDisabilityToDateTimePicker)
        Me.GroupBox8.Controls.Add(Me.Label82)
        Me.GroupBox8.Controls.Add(Me.UserDisabilityFromDateTimePicker)
        Me.GroupBox8.Controls.Add(Me.Label83)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(470, 167)
        Me.GroupBox8.TabIndex = 63
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Στοιχεία πιστοποίησης αναπηρίας"
        Me.UserDisabilityActiveCheckBox.AutoSize = True
        Me.UserDisabilityActiveCheckBox.Location = New System.Drawing.Point(222, 62)
        Me.UserDisabilityActiveCheckBox.Name = "UserDisabilityActiveCheckBox"
        Me.UserDisabilityActiveCheckBox.Size = New System.Drawing.Size(142, 20)
        Me.UserDisabilityActiveCheckBox.TabIndex = 68
        Me.UserDisabilityActiveCheckBox.Text = "Ενεργή κατάσταση"
        Me.UserDisabilityActiveCheckBox.UseVisualStyleBackColor = True
        Me.Label36.Location = New System.Drawing.Point(25, 62)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(130, 21)
        Me.Label36.TabIndex = 67
        Me.Label36.Text = "Αναπηρία %:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserDisabilityLevelNumericUpDown.Location = New System.Drawing.Point(163, 62)
        Me.UserDisabilityLevelNumericUpDown.Name = "UserDisabilityLevelNumericUpDown"
        Me.UserDisabilityLevelNumericUpDown.Size = New System.Drawing.Size(53, 22)
        Me.UserDisabilityLevelNumericUpDown.TabIndex = 66
        Me.ToolStrip2.BackgroundImage = My.Resources.Resources.logos_opeka_anapiria
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserDisability_GetKEPAToolStripButton, Me.UserDisability_GotoServiceToolStripButton, Me.UserDisability_ClearToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(464, 27)
        Me.ToolStrip2.TabIndex = 65
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.UserDisability_GetKEPAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserDisability_GetKEPAToolStripButton.Image = CType(resources.GetObject("UserDisability_GetKEPAToolStripButton.Image"), System.Drawing.Image)
        Me.UserDisability_GetKEPAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserDisability_GetKEPAToolStripButton.Name = "UserDisability_GetKEPAToolStripButton"
        Me.UserDisability_GetKEPAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserDisability_GetKEPAToolStripButton.Text = "ToolStripButton1"
        Me.UserDisability_GetKEPAToolStripButton.ToolTipText = "Άντληση στοιχείων πιστοποίησης ΚΕΠΑ"
        Me.UserDisability_GotoServiceToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserDisability_GotoServiceToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UserDisability_GotoServiceToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserDisability_GotoServiceToolStripButton.Name = "UserDisability_GotoServiceToolStripButton"
        Me.UserDisability_GotoServiceToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserDisability_GotoServiceToolStripButton.Text = "ToolStripButton1"
        Me.UserDisability_GotoServiceToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας κάρτας αναπηρίας"
        Me.UserDisability_ClearToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserDisability_ClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserDisability_ClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.UserDisability_ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserDisability_ClearToolStripButton.Name = "UserDisability_ClearToolStripButton"
        Me.UserDisability_ClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserDisability_ClearToolStripButton.Text = "ToolStripButton1"
        Me.UserDisability_ClearToolStripButton.ToolTipText = "Καθαρισμός όλων"
        Me.Clear_UserDisabilityToButton.Image = CType(resources.GetObject("Clear_UserDisabilityToButton.Image"), System.Drawing.Image)
        Me.Clear_UserDisabilityToButton.Location = New System.Drawing.Point(337, 121)
        Me.Clear_UserDisabilityToButton.Margin = New System.Windows.Forms.Padding(4)
        Me.Clear_UserDisabilityToButton.Name = "Clear_UserDisabilityToButton"
        Me.Clear_UserDisabilityToButton.Size = New System.Drawing.Size(27, 25)
        Me.Clear_UserDisabilityToButton.TabIndex = 4
        Me.Clear_UserDisabilityToButton.UseVisualStyleBackColor = True
        Me.Clear_UserDisabilityFromButton.Image = CType(resources.GetObject("Clear_UserDisabilityFromButton.Image"), System.Drawing.Image)
        Me.Clear_UserDisabilityFromButton.Location = New System.Drawing.Point(337, 91)
        Me.Clear_UserDisabilityFromButton.Margin = New System.Windows.Forms.Padding(4)
        Me.Clear_UserDisabilityFromButton.Name = "Clear_UserDisabilityFromButton"
        Me.Clear_UserDisabilityFromButton.Size = New System.Drawing.Size(27, 25)
        Me.Clear_UserDisabilityFromButton.TabIndex = 2
        Me.Clear_UserDisabilityFromButton.UseVisualStyleBackColor = True
        Me.UserDisabilityToDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserDisabilityToDateTimePicker.Location = New System.Drawing.Point(163, 121)
        Me.UserDisabilityToDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserDisabilityToDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserDisabilityToDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserDisabilityToDateTimePicker.Name = "UserDisabilityToDateTimePicker"
        Me.UserDisabilityToDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserDisabilityToDateTimePicker.TabIndex = 3
        Me.Label82.Location = New System.Drawing.Point(7, 121)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(148, 21)
        Me.Label82.TabIndex = 64
        Me.Label82.Text = "Ισχύς έως:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserDisabilityFromDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserDisabilityFromDateTimePicker.Location = New System.Drawing.Point(163, 91)
        Me.UserDisabilityFromDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserDisabilityFromDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserDisabilityFromDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserDisabilityFromDateTimePicker.Name = "UserDisabilityFromDateTimePicker"
        Me.UserDisabilityFromDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserDisabilityFromDateTimePicker.TabIndex = 1
        Me.Label83.Location = New System.Drawing.Point(7, 91)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(148, 21)
        Me.Label83.TabIndex = 63
        Me.Label83.Text = "Ισχύς από:"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.Controls.Add(Me.UserEpidomaA21GroupBox)
        Me.TabPage10.Controls.Add(Me.UserEpidomaThermansiGroupBox)
        Me.TabPage10.Controls.Add(Me.UserEpidomaKOTGroupBox)
        Me.TabPage10.Controls.Add(Me.UserEpidomaStegasiGroupBox)
        Me.TabPage10.Controls.Add(Me.UserEpidomaKEAGroupBox)
        Me.TabPage10.ImageIndex = 8
        Me.TabPage10.Location = New System.Drawing.Point(4, 39)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.ToolTipText = "Επιδόματα"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.Label116)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.UserEpidomaA21PaymentCalculationDateTextBox)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.Label113)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.Label114)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.UserEpidomaA21StateTextBox)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.UserEpidomaA21DateTextBox)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.UserEpidomaA21MoneyCalculationNumericUpDown)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.Label111)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.Label112)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.ToolStrip14)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.Label115)
        Me.UserEpidomaA21GroupBox.Controls.Add(Me.UserEpidomaA21AitisiNoTextBox)
        Me.UserEpidomaA21GroupBox.Location = New System.Drawing.Point(539, 254)
        Me.UserEpidomaA21GroupBox.Name = "UserEpidomaA21GroupBox"
        Me.UserEpidomaA21GroupBox.Size = New System.Drawing.Size(514, 276)
        Me.UserEpidomaA21GroupBox.TabIndex = 66
        Me.UserEpidomaA21GroupBox.TabStop = False
        Me.UserEpidomaA21GroupBox.Text = "Α21 Επίδομα παιδιού"
        Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown.DecimalPlaces = 2
        Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown.Location = New System.Drawing.Point(162, 237)
        Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown.Name = "UserEpidomaA21MoneyGotAlreadyNumericUpDown"
        Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown.Size = New System.Drawing.Size(80, 22)
        Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown.TabIndex = 75
        Me.Label116.Location = New System.Drawing.Point(7, 237)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(148, 21)
        Me.Label116.TabIndex = 76
        Me.Label116.Text = "Εισπραχθέν (σε €):"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaA21PaymentCalculationDateTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpidomaA21PaymentCalculationDateTextBox.Location = New System.Drawing.Point(160, 169)
        Me.UserEpidomaA21PaymentCalculationDateTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaA21PaymentCalculationDateTextBox.Name = "UserEpidomaA21PaymentCalculationDateTextBox"
        Me.UserEpidomaA21PaymentCalculationDateTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaA21PaymentCalculationDateTextBox.TabIndex = 74
        Me.Label113.Location = New System.Drawing.Point(4, 169)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(148, 21)
        Me.Label113.TabIndex = 73
        Me.Label113.Text = "Εκκαθάριση πληρωμής"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label114.Location = New System.Drawing.Point(4, 136)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(148, 21)
        Me.Label114.TabIndex = 72
        Me.Label114.Text = "Κατάσταση αίτησης:"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaA21StateTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpidomaA21StateTextBox.Location = New System.Drawing.Point(160, 136)
        Me.UserEpidomaA21StateTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaA21StateTextBox.Name = "UserEpidomaA21StateTextBox"
        Me.UserEpidomaA21StateTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaA21StateTextBox.TabIndex = 71
        Me.UserEpidomaA21DateTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpidomaA21DateTextBox.Location = New System.Drawing.Point(163, 101)
        Me.UserEpidomaA21DateTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaA21DateTextBox.Name = "UserEpidomaA21DateTextBox"
        Me.UserEpidomaA21DateTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaA21DateTextBox.TabIndex = 70
        Me.UserEpidomaA21MoneyCalculationNumericUpDown.DecimalPlaces = 2
        Me.UserEpidomaA21MoneyCalculationNumericUpDown.Location = New System.Drawing.Point(162, 202)
        Me.UserEpidomaA21MoneyCalculationNumericUpDown.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.UserEpidomaA21MoneyCalculationNumericUpDown.Name = "UserEpidomaA21MoneyCalculationNumericUpDown"
        Me.UserEpidomaA21MoneyCalculationNumericUpDown.Size = New System.Drawing.Size(80, 22)
        Me.UserEpidomaA21MoneyCalculationNumericUpDown.TabIndex = 68
        Me.Label111.Location = New System.Drawing.Point(7, 202)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(148, 21)
        Me.Label111.TabIndex = 69
        Me.Label111.Text = "Ποσό (σε €):"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label112.Location = New System.Drawing.Point(7, 101)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(148, 21)
        Me.Label112.TabIndex = 66
        Me.Label112.Text = "Ημερομηνία αίτησης:"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStrip14.BackgroundImage = My.Resources.Resources.logos_opeka_a21
        Me.ToolStrip14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStrip14.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip14.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserEpidomaA21GetOPEKAToolStripButton, Me.ToolStripSeparator21, Me.UserEpidomaA21GotoOPEKAToolStripButton, Me.ToolStripSeparator22, Me.Clear_UserEpidomaA21ToolStripButton, Me.UserEpidomaA21InfoDateToolStripLabel})
        Me.ToolStrip14.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip14.Name = "ToolStrip14"
        Me.ToolStrip14.Size = New System.Drawing.Size(508, 27)
        Me.ToolStrip14.TabIndex = 65
        Me.ToolStrip14.Text = "ToolStrip2"
        Me.UserEpidomaA21GetOPEKAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaA21GetOPEKAToolStripButton.Image = My.Resources.Resources.logos_opeka
        Me.UserEpidomaA21GetOPEKAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaA21GetOPEKAToolStripButton.Name = "UserEpidomaA21GetOPEKAToolStripButton"
        Me.UserEpidomaA21GetOPEKAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaA21GetOPEKAToolStripButton.Text = "ToolStripButton1"
        Me.UserEpidomaA21GetOPEKAToolStripButton.ToolTipText = "Άντληση στοιχείων επιδόματος παιδιού (Α21)"
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 27)
        Me.UserEpidomaA21GotoOPEKAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaA21GotoOPEKAToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UserEpidomaA21GotoOPEKAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaA21GotoOPEKAToolStripButton.Name = "UserEpidomaA21GotoOPEKAToolStripButton"
        Me.UserEpidomaA21GotoOPEKAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaA21GotoOPEKAToolStripButton.Text = "ToolStripButton3"
        Me.UserEpidomaA21GotoOPEKAToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας Επιδόματος παιδιού (Α21)"
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 27)
        Me.Clear_UserEpidomaA21ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Clear_UserEpidomaA21ToolStripButton.Image = My.Resources.Resources.clear16
        Me.Clear_UserEpidomaA21ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Clear_UserEpidomaA21ToolStripButton.Name = "Clear_UserEpidomaA21ToolStripButton"
        Me.Clear_UserEpidomaA21ToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Clear_UserEpidomaA21ToolStripButton.Text = "ToolStripButton1"
        Me.Clear_UserEpidomaA21ToolStripButton.ToolTipText = "Καθαρισμός όλων"
        Me.UserEpidomaA21InfoDateToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserEpidomaA21InfoDateToolStripLabel.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.UserEpidomaA21InfoDateToolStripLabel.Name = "UserEpidomaA21InfoDateToolStripLabel"
        Me.UserEpidomaA21InfoDateToolStripLabel.Size = New System.Drawing.Size(102, 24)
        Me.UserEpidomaA21InfoDateToolStripLabel.Text = "ToolStripLabel1"
        Me.UserEpidomaA21InfoDateToolStripLabel.ToolTipText = "Τελευταία ενημέρωση."
        Me.Label115.Location = New System.Drawing.Point(7, 66)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(148, 21)
        Me.Label115.TabIndex = 62
        Me.Label115.Text = "Αριθμός αίτησης:"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaA21AitisiNoTextBox.Location = New System.Drawing.Point(163, 66)
        Me.UserEpidomaA21AitisiNoTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaA21AitisiNoTextBox.Name = "UserEpidomaA21AitisiNoTextBox"
        Me.UserEpidomaA21AitisiNoTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaA21AitisiNoTextBox.TabIndex = 0
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.UserEpidomaThermansiFuelTypeComboBox)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.Label117)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.Label110)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.UserEpidomaThermansiResultTextBox)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.UserEpidomaThermansiDateTextBox)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.UserEpidomaThermansiStateTextBox)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.UserEpidomaThermansiAitisiNoTextBox)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.Label106)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.Label107)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.ToolStrip13)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.Label108)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.Label109)
        Me.UserEpidomaThermansiGroupBox.Controls.Add(Me.UserEpidomaThermansiPeriodTextBox)
        Me.UserEpidomaThermansiGroupBox.Location = New System.Drawing.Point(8, 502)
        Me.UserEpidomaThermansiGroupBox.Name = "UserEpidomaThermansiGroupBox"
        Me.UserEpidomaThermansiGroupBox.Size = New System.Drawing.Size(514, 290)
        Me.UserEpidomaThermansiGroupBox.TabIndex = 65
        Me.UserEpidomaThermansiGroupBox.TabStop = False
        Me.UserEpidomaThermansiGroupBox.Text = "Επίδομα θέρμανσης"
        Me.UserEpidomaThermansiFuelTypeComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UserEpidomaThermansiFuelTypeComboBox.FormattingEnabled = True
        Me.UserEpidomaThermansiFuelTypeComboBox.Items.AddRange(New Object() {"ΚΟΤ Α", "ΚΟΤ Β", "ΚΟΤ Γ Πολυτέκνων"})
        Me.UserEpidomaThermansiFuelTypeComboBox.Location = New System.Drawing.Point(163, 136)
        Me.UserEpidomaThermansiFuelTypeComboBox.Name = "UserEpidomaThermansiFuelTypeComboBox"
        Me.UserEpidomaThermansiFuelTypeComboBox.Size = New System.Drawing.Size(345, 24)
        Me.UserEpidomaThermansiFuelTypeComboBox.TabIndex = 75
        Me.Label117.Location = New System.Drawing.Point(7, 138)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(148, 21)
        Me.Label117.TabIndex = 74
        Me.Label117.Text = "Είδος καυσίμου:"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label110.Location = New System.Drawing.Point(7, 241)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(148, 21)
        Me.Label110.TabIndex = 73
        Me.Label110.Text = "Αποτέλεσμα:"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaThermansiResultTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpidomaThermansiResultTextBox.Location = New System.Drawing.Point(162, 241)
        Me.UserEpidomaThermansiResultTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaThermansiResultTextBox.Name = "UserEpidomaThermansiResultTextBox"
        Me.UserEpidomaThermansiResultTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaThermansiResultTextBox.TabIndex = 72
        Me.UserEpidomaThermansiDateTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpidomaThermansiDateTextBox.Location = New System.Drawing.Point(163, 206)
        Me.UserEpidomaThermansiDateTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaThermansiDateTextBox.Name = "UserEpidomaThermansiDateTextBox"
        Me.UserEpidomaThermansiDateTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaThermansiDateTextBox.TabIndex = 71
        Me.UserEpidomaThermansiStateTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpidomaThermansiStateTextBox.Location = New System.Drawing.Point(163, 171)
        Me.UserEpidomaThermansiStateTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaThermansiStateTextBox.Name = "UserEpidomaThermansiStateTextBox"
        Me.UserEpidomaThermansiStateTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaThermansiStateTextBox.TabIndex = 70
        Me.UserEpidomaThermansiAitisiNoTextBox.Location = New System.Drawing.Point(163, 101)
        Me.UserEpidomaThermansiAitisiNoTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaThermansiAitisiNoTextBox.Name = "UserEpidomaThermansiAitisiNoTextBox"
        Me.UserEpidomaThermansiAitisiNoTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaThermansiAitisiNoTextBox.TabIndex = 69
        Me.Label106.Location = New System.Drawing.Point(7, 206)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(148, 21)
        Me.Label106.TabIndex = 68
        Me.Label106.Text = "Ημερομηνία:"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label107.Location = New System.Drawing.Point(7, 101)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(148, 21)
        Me.Label107.TabIndex = 66
        Me.Label107.Text = "Αριθμός αίτησης:"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStrip13.BackgroundImage = My.Resources.Resources.logos_aade_mythermansi
        Me.ToolStrip13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStrip13.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserEpidomaThermansiGetAADEToolStripButton, Me.ToolStripSeparator16, Me.UserEpidomaThermansiGotoAADEToolStripButton, Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton, Me.ToolStripSeparator20, Me.Clear_UserEpidomaThermansiToolStripButton, Me.UserEpidomaThermansiInfoDateToolStripLabel})
        Me.ToolStrip13.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip13.Name = "ToolStrip13"
        Me.ToolStrip13.Size = New System.Drawing.Size(508, 27)
        Me.ToolStrip13.TabIndex = 65
        Me.ToolStrip13.Text = "ToolStrip2"
        Me.UserEpidomaThermansiGetAADEToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaThermansiGetAADEToolStripButton.Image = My.Resources.Resources.logos_aade
        Me.UserEpidomaThermansiGetAADEToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaThermansiGetAADEToolStripButton.Name = "UserEpidomaThermansiGetAADEToolStripButton"
        Me.UserEpidomaThermansiGetAADEToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaThermansiGetAADEToolStripButton.Text = "ToolStripButton1"
        Me.UserEpidomaThermansiGetAADEToolStripButton.ToolTipText = "Άντληση στοιχείων αίτησης επιδόματος θέρμανσης"
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 27)
        Me.UserEpidomaThermansiGotoAADEToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaThermansiGotoAADEToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UserEpidomaThermansiGotoAADEToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaThermansiGotoAADEToolStripButton.Name = "UserEpidomaThermansiGotoAADEToolStripButton"
        Me.UserEpidomaThermansiGotoAADEToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaThermansiGotoAADEToolStripButton.Text = "ToolStripButton1"
        Me.UserEpidomaThermansiGotoAADEToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας αίτησης επιδόματος θέρμανσης"
        Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton.Image = My.Resources.Resources.invoice64
        Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton.Name = "UserEpidomaThermansiGoToHeatInvoivesToolStripButton"
        Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton.Text = "ToolStripButton1"
        Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton.ToolTipText = "Εμφάνιση παραστατικών"
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 27)
        Me.Clear_UserEpidomaThermansiToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Clear_UserEpidomaThermansiToolStripButton.Image = My.Resources.Resources.clear16
        Me.Clear_UserEpidomaThermansiToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Clear_UserEpidomaThermansiToolStripButton.Name = "Clear_UserEpidomaThermansiToolStripButton"
        Me.Clear_UserEpidomaThermansiToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Clear_UserEpidomaThermansiToolStripButton.Text = "ToolStripButton1"
        Me.Clear_UserEpidomaThermansiToolStripButton.ToolTipText = "Καθαρισμός όλων"
        Me.UserEpidomaThermansiInfoDateToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserEpidomaThermansiInfoDateToolStripLabel.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.UserEpidomaThermansiInfoDateToolStripLabel.Name = "UserEpidomaThermansiInfoDateToolStripLabel"
        Me.UserEpidomaThermansiInfoDateToolStripLabel.Size = New System.Drawing.Size(102, 24)
        Me.UserEpidomaThermansiInfoDateToolStripLabel.Text = "ToolStripLabel1"
        Me.UserEpidomaThermansiInfoDateToolStripLabel.ToolTipText = "Τελευταία ενημέρωση."
        Me.Label108.Location = New System.Drawing.Point(7, 171)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(148, 21)
        Me.Label108.TabIndex = 63
        Me.Label108.Text = "Κατάσταση:"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label109.Location = New System.Drawing.Point(7, 66)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(148, 21)
        Me.Label109.TabIndex = 62
        Me.Label109.Text = "Περίοδος:"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaThermansiPeriodTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpidomaThermansiPeriodTextBox.Location = New System.Drawing.Point(163, 66)
        Me.UserEpidomaThermansiPeriodTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaThermansiPeriodTextBox.Name = "UserEpidomaThermansiPeriodTextBox"
        Me.UserEpidomaThermansiPeriodTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaThermansiPeriodTextBox.TabIndex = 0
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.UserEpidomaKOTCategoryComboBox)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.Label94)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.UserEpidomaKOTStateComboBox)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.Label95)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.ToolStrip12)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.Clear_UserEpidomaKOTCreateDateButton)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.UserEpidomaKOTCreateDateDateTimePicker)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.Label97)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.Label98)
        Me.UserEpidomaKOTGroupBox.Controls.Add(Me.UserEpidomaKOTAitisiNoTextBox)
        Me.UserEpidomaKOTGroupBox.Location = New System.Drawing.Point(8, 254)
        Me.UserEpidomaKOTGroupBox.Name = "UserEpidomaKOTGroupBox"
        Me.UserEpidomaKOTGroupBox.Size = New System.Drawing.Size(514, 242)
        Me.UserEpidomaKOTGroupBox.TabIndex = 64
        Me.UserEpidomaKOTGroupBox.TabStop = False
        Me.UserEpidomaKOTGroupBox.Text = "ΚΟΤ"
        Me.UserEpidomaKOTCategoryComboBox.FormattingEnabled = True
        Me.UserEpidomaKOTCategoryComboBox.Items.AddRange(New Object() {"ΚΟΤ Α", "ΚΟΤ Β", "ΚΟΤ Γ Πολυτέκνων"})
        Me.UserEpidomaKOTCategoryComboBox.Location = New System.Drawing.Point(162, 171)
        Me.UserEpidomaKOTCategoryComboBox.Name = "UserEpidomaKOTCategoryComboBox"
        Me.UserEpidomaKOTCategoryComboBox.Size = New System.Drawing.Size(345, 24)
        Me.UserEpidomaKOTCategoryComboBox.TabIndex = 69
        Me.Label94.Location = New System.Drawing.Point(6, 171)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(148, 21)
        Me.Label94.TabIndex = 68
        Me.Label94.Text = "Κατηγορία:"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaKOTStateComboBox.FormattingEnabled = True
        Me.UserEpidomaKOTStateComboBox.Items.AddRange(New Object() {"Εγκεκριμένη", "Ακυρωμένη"})
        Me.UserEpidomaKOTStateComboBox.Location = New System.Drawing.Point(163, 101)
        Me.UserEpidomaKOTStateComboBox.Name = "UserEpidomaKOTStateComboBox"
        Me.UserEpidomaKOTStateComboBox.Size = New System.Drawing.Size(345, 24)
        Me.UserEpidomaKOTStateComboBox.TabIndex = 67
        Me.Label95.Location = New System.Drawing.Point(7, 101)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(148, 21)
        Me.Label95.TabIndex = 66
        Me.Label95.Text = "Κατάσταση αίτησης:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStrip12.BackgroundImage = My.Resources.Resources.logos_opeka_kot
        Me.ToolStrip12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStrip12.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserEpidomaKOTGetOPEKAToolStripButton, Me.ToolStripSeparator15, Me.UserEpidomaKOTGotoOPEKAToolStripButton, Me.ToolStripSeparator19, Me.Clear_UserEpidomaKOTToolStripButton, Me.UserEpidomaKOTInfoDateToolStripLabel})
        Me.ToolStrip12.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip12.Name = "ToolStrip12"
        Me.ToolStrip12.Size = New System.Drawing.Size(508, 27)
        Me.ToolStrip12.TabIndex = 65
        Me.ToolStrip12.Text = "ToolStrip2"
        Me.UserEpidomaKOTGetOPEKAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaKOTGetOPEKAToolStripButton.Image = My.Resources.Resources.logos_opeka
        Me.UserEpidomaKOTGetOPEKAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaKOTGetOPEKAToolStripButton.Name = "UserEpidomaKOTGetOPEKAToolStripButton"
        Me.UserEpidomaKOTGetOPEKAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaKOTGetOPEKAToolStripButton.Text = "ToolStripButton1"
        Me.UserEpidomaKOTGetOPEKAToolStripButton.ToolTipText = "Άντληση στοιχείων ΚΟΤ"
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 27)
        Me.UserEpidomaKOTGotoOPEKAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaKOTGotoOPEKAToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UserEpidomaKOTGotoOPEKAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaKOTGotoOPEKAToolStripButton.Name = "UserEpidomaKOTGotoOPEKAToolStripButton"
        Me.UserEpidomaKOTGotoOPEKAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaKOTGotoOPEKAToolStripButton.Text = "ToolStripButton1"
        Me.UserEpidomaKOTGotoOPEKAToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας αίτησης ΚΟΤ"
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 27)
        Me.Clear_UserEpidomaKOTToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Clear_UserEpidomaKOTToolStripButton.Image = My.Resources.Resources.clear16
        Me.Clear_UserEpidomaKOTToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Clear_UserEpidomaKOTToolStripButton.Name = "Clear_UserEpidomaKOTToolStripButton"
        Me.Clear_UserEpidomaKOTToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Clear_UserEpidomaKOTToolStripButton.Text = "ToolStripButton1"
        Me.Clear_UserEpidomaKOTToolStripButton.ToolTipText = "Καθαρισμός όλων"
        Me.UserEpidomaKOTInfoDateToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserEpidomaKOTInfoDateToolStripLabel.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.UserEpidomaKOTInfoDateToolStripLabel.Name = "UserEpidomaKOTInfoDateToolStripLabel"
        Me.UserEpidomaKOTInfoDateToolStripLabel.Size = New System.Drawing.Size(102, 24)
        Me.UserEpidomaKOTInfoDateToolStripLabel.Text = "ToolStripLabel1"
        Me.UserEpidomaKOTInfoDateToolStripLabel.ToolTipText = "Τελευταία ενημέρωση."
        Me.Clear_UserEpidomaKOTCreateDateButton.Image = CType(resources.GetObject("Clear_UserEpidomaKOTCreateDateButton.Image"), System.Drawing.Image)
        Me.Clear_UserEpidomaKOTCreateDateButton.Location = New System.Drawing.Point(337, 136)
        Me.Clear_UserEpidomaKOTCreateDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.Clear_UserEpidomaKOTCreateDateButton.Name = "Clear_UserEpidomaKOTCreateDateButton"
        Me.Clear_UserEpidomaKOTCreateDateButton.Size = New System.Drawing.Size(27, 25)
        Me.Clear_UserEpidomaKOTCreateDateButton.TabIndex = 2
        Me.Clear_UserEpidomaKOTCreateDateButton.UseVisualStyleBackColor = True
        Me.UserEpidomaKOTCreateDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserEpidomaKOTCreateDateDateTimePicker.Location = New System.Drawing.Point(163, 136)
        Me.UserEpidomaKOTCreateDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaKOTCreateDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEpidomaKOTCreateDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEpidomaKOTCreateDateDateTimePicker.Name = "UserEpidomaKOTCreateDateDateTimePicker"
        Me.UserEpidomaKOTCreateDateDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEpidomaKOTCreateDateDateTimePicker.TabIndex = 1
        Me.Label97.Location = New System.Drawing.Point(7, 136)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(148, 21)
        Me.Label97.TabIndex = 63
        Me.Label97.Text = "Από:"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label98.Location = New System.Drawing.Point(7, 66)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(148, 21)
        Me.Label98.TabIndex = 62
        Me.Label98.Text = "Αριθμός αίτησης:"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaKOTAitisiNoTextBox.Location = New System.Drawing.Point(163, 66)
        Me.UserEpidomaKOTAitisiNoTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaKOTAitisiNoTextBox.Name = "UserEpidomaKOTAitisiNoTextBox"
        Me.UserEpidomaKOTAitisiNoTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaKOTAitisiNoTextBox.TabIndex = 0
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.Help_UserEpidomaStegasiToPictureBox)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.UserEpidomaStegasiMoneyNumericUpDown)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.Label89)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.UserEpidomaStegasiStateComboBox)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.Label90)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.ToolStrip11)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.Clear_UserEpidomaStegasiToButton)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.Clear_UserEpidomaStegasiFromButton)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.UserEpidomaStegasiToDateTimePicker)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.Label91)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.UserEpidomaStegasiFromDateTimePicker)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.Label92)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.Label93)
        Me.UserEpidomaStegasiGroupBox.Controls.Add(Me.UserEpidomaStegasiAitisiNoTextBox)
        Me.UserEpidomaStegasiGroupBox.Location = New System.Drawing.Point(539, 6)
        Me.UserEpidomaStegasiGroupBox.Name = "UserEpidomaStegasiGroupBox"
        Me.UserEpidomaStegasiGroupBox.Size = New System.Drawing.Size(514, 242)
        Me.UserEpidomaStegasiGroupBox.TabIndex = 63
        Me.UserEpidomaStegasiGroupBox.TabStop = False
        Me.UserEpidomaStegasiGroupBox.Text = "Επίδομα Στέγασης"
        Me.Help_UserEpidomaStegasiToPictureBox.Image = My.Resources.Resources.help32
        Me.Help_UserEpidomaStegasiToPictureBox.Location = New System.Drawing.Point(371, 171)
        Me.Help_UserEpidomaStegasiToPictureBox.Name = "Help_UserEpidomaStegasiToPictureBox"
        Me.Help_UserEpidomaStegasiToPictureBox.Size = New System.Drawing.Size(22, 22)
        Me.Help_UserEpidomaStegasiToPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Help_UserEpidomaStegasiToPictureBox.TabIndex = 78
        Me.Help_UserEpidomaStegasiToPictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_UserEpidomaStegasiToPictureBox, "Η αίτηση γίνεται εντός του μήνα λήξης του επιδόματος")
        Me.UserEpidomaStegasiMoneyNumericUpDown.DecimalPlaces = 2
        Me.UserEpidomaStegasiMoneyNumericUpDown.Location = New System.Drawing.Point(162, 206)
        Me.UserEpidomaStegasiMoneyNumericUpDown.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.UserEpidomaStegasiMoneyNumericUpDown.Name = "UserEpidomaStegasiMoneyNumericUpDown"
        Me.UserEpidomaStegasiMoneyNumericUpDown.Size = New System.Drawing.Size(80, 22)
        Me.UserEpidomaStegasiMoneyNumericUpDown.TabIndex = 68
        Me.Label89.Location = New System.Drawing.Point(7, 206)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(148, 21)
        Me.Label89.TabIndex = 69
        Me.Label89.Text = "Ποσό (σε €):"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaStegasiStateComboBox.FormattingEnabled = True
        Me.UserEpidomaStegasiStateComboBox.Items.AddRange(New Object() {"Εγκεκριμένη", "Εγκεκριμένη (Σε μήνα λήξης ισχύος)", "Ακυρωμένη", "Λήξη Ισχύος Δικαιώματος", "Σε Ανάκληση", "Παρωχημένη"})
        Me.UserEpidomaStegasiStateComboBox.Location = New System.Drawing.Point(163, 101)
        Me.UserEpidomaStegasiStateComboBox.Name = "UserEpidomaStegasiStateComboBox"
        Me.UserEpidomaStegasiStateComboBox.Size = New System.Drawing.Size(345, 24)
        Me.UserEpidomaStegasiStateComboBox.TabIndex = 67
        Me.Label90.Location = New System.Drawing.Point(7, 101)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(148, 21)
        Me.Label90.TabIndex = 66
        Me.Label90.Text = "Κατάσταση αίτησης:"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStrip11.BackgroundImage = CType(resources.GetObject("ToolStrip11.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStrip11.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserEpidomaStegasiGetOPEKAToolStripButton, Me.ToolStripSeparator14, Me.UserEpidomaStegasiGotoOPEKAToolStripButton, Me.ToolStripSeparator18, Me.Clear_UserEpidomaStegasiToolStripButton, Me.UserEpidomaStegasiInfoDateToolStripLabel})
        Me.ToolStrip11.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip11.Name = "ToolStrip11"
        Me.ToolStrip11.Size = New System.Drawing.Size(508, 27)
        Me.ToolStrip11.TabIndex = 65
        Me.ToolStrip11.Text = "ToolStrip2"
        Me.UserEpidomaStegasiGetOPEKAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaStegasiGetOPEKAToolStripButton.Image = My.Resources.Resources.logos_opeka
        Me.UserEpidomaStegasiGetOPEKAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaStegasiGetOPEKAToolStripButton.Name = "UserEpidomaStegasiGetOPEKAToolStripButton"
        Me.UserEpidomaStegasiGetOPEKAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaStegasiGetOPEKAToolStripButton.Text = "ToolStripButton1"
        Me.UserEpidomaStegasiGetOPEKAToolStripButton.ToolTipText = "Άντληση στοιχείων επιδόματος στέγασης"
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 27)
        Me.UserEpidomaStegasiGotoOPEKAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserEpidomaStegasiGotoOPEKAToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UserEpidomaStegasiGotoOPEKAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserEpidomaStegasiGotoOPEKAToolStripButton.Name = "UserEpidomaStegasiGotoOPEKAToolStripButton"
        Me.UserEpidomaStegasiGotoOPEKAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserEpidomaStegasiGotoOPEKAToolStripButton.Text = "ToolStripButton3"
        Me.UserEpidomaStegasiGotoOPEKAToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας Επιδόματος Στέγασης"
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 27)
        Me.Clear_UserEpidomaStegasiToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Clear_UserEpidomaStegasiToolStripButton.Image = My.Resources.Resources.clear16
        Me.Clear_UserEpidomaStegasiToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Clear_UserEpidomaStegasiToolStripButton.Name = "Clear_UserEpidomaStegasiToolStripButton"
        Me.Clear_UserEpidomaStegasiToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Clear_UserEpidomaStegasiToolStripButton.Text = "ToolStripButton1"
        Me.Clear_UserEpidomaStegasiToolStripButton.ToolTipText = "Καθαρισμός όλων"
        Me.UserEpidomaStegasiInfoDateToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserEpidomaStegasiInfoDateToolStripLabel.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.UserEpidomaStegasiInfoDateToolStripLabel.Name = "UserEpidomaStegasiInfoDateToolStripLabel"
        Me.UserEpidomaStegasiInfoDateToolStripLabel.Size = New System.Drawing.Size(102, 24)
        Me.UserEpidomaStegasiInfoDateToolStripLabel.Text = "ToolStripLabel1"
        Me.UserEpidomaStegasiInfoDateToolStripLabel.ToolTipText = "Τελευταία ενημέρωση."
        Me.Clear_UserEpidomaStegasiToButton.Image = CType(resources.GetObject("Clear_UserEpidomaStegasiToButton.Image"), System.Drawing.Image)
        Me.Clear_UserEpidomaStegasiToButton.Location = New System.Drawing.Point(337, 171)
        Me.Clear_UserEpidomaStegasiToButton.Margin = New System.Windows.Forms.Padding(4)
        Me.Clear_UserEpidomaStegasiToButton.Name = "Clear_UserEpidomaStegasiToButton"
        Me.Clear_UserEpidomaStegasiToButton.Size = New System.Drawing.Size(27, 25)
        Me.Clear_UserEpidomaStegasiToButton.TabIndex = 4
        Me.Clear_UserEpidomaStegasiToButton.UseVisualStyleBackColor = True
        Me.Clear_UserEpidomaStegasiFromButton.Image = CType(resources.GetObject("Clear_UserEpidomaStegasiFromButton.Image"), System.Drawing.Image)
        Me.Clear_UserEpidomaStegasiFromButton.Location = New System.Drawing.Point(337, 136)
        Me.Clear_UserEpidomaStegasiFromButton.Margin = New System.Windows.Forms.Padding(4)
        Me.Clear_UserEpidomaStegasiFromButton.Name = "Clear_UserEpidomaStegasiFromButton"
        Me.Clear_UserEpidomaStegasiFromButton.Size = New System.Drawing.Size(27, 25)
        Me.Clear_UserEpidomaStegasiFromButton.TabIndex = 2
        Me.Clear_UserEpidomaStegasiFromButton.UseVisualStyleBackColor = True
        Me.UserEpidomaStegasiToDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserEpidomaStegasiToDateTimePicker.Location = New System.Drawing.Point(163, 171)
        Me.UserEpidomaStegasiToDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaStegasiToDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEpidomaStegasiToDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEpidomaStegasiToDateTimePicker.Name = "UserEpidomaStegasiToDateTimePicker"
        Me.UserEpidomaStegasiToDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEpidomaStegasiToDateTimePicker.TabIndex = 3
        Me.Label91.Location = New System.Drawing.Point(7, 171)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(148, 21)
        Me.Label91.TabIndex = 64
        Me.Label91.Text = "Έως:"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaStegasiFromDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserEpidomaStegasiFromDateTimePicker.Location = New System.Drawing.Point(163, 136)
        Me.UserEpidomaStegasiFromDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaStegasiFromDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEpidomaStegasiFromDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEpidomaStegasiFromDateTimePicker.Name = "UserEpidomaStegasiFromDateTimePicker"
        Me.UserEpidomaStegasiFromDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEpidomaStegasiFromDateTimePicker.TabIndex = 1
        Me.Label92.Location = New System.Drawing.Point(7, 136)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(148, 21)
        Me.Label92.TabIndex = 63
        Me.Label92.Text = "Από:"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label93.Location = New System.Drawing.Point(7, 66)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(148, 21)
        Me.Label93.TabIndex = 62
        Me.Label93.Text = "Αριθμός αίτησης:"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserEpidomaStegasiAitisiNoTextBox.Location = New System.Drawing.Point(163, 66)
        Me.UserEpidomaStegasiAitisiNoTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpidomaStegasiAitisiNoTextBox.Name = "UserEpidomaStegasiAitisiNoTextBox"
        Me.UserEpidomaStegasiAitisiNoTextBox.Size = New System.Drawing.Size(345, 22)
        Me.UserEpidomaStegasiAitisiNoTextBox.TabIndex = 0
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.Help_UserEpidomaKEAToPictureBox)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.UserEpidomaKEAMoneyNumericUpDown)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.Label88)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.UserEpidomaKEAStateComboBox)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.Label87)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.ToolStrip10)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.Clear_UserEpidomaKEAToButton)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.Clear_UserEpidomaKEAFromButton)
        Me.UserEpidomaKEAGroupBox.Controls.Add(Me.UserEpidomaKEAToDateTimePicker)
    End Sub
End Class
