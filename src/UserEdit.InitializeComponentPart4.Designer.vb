Partial Class UserEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserEdit))
        Me.UserEmployeeBossAMKATextBox.Name = "UserEmployeeBossAMKATextBox"
        Me.UserEmployeeBossAMKATextBox.Size = New System.Drawing.Size(164, 22)
        Me.UserEmployeeBossAMKATextBox.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Codes_OtherGroupBox)
        Me.TabPage4.Controls.Add(Me.Codes_TaxisnetGroupBox)
        Me.TabPage4.Controls.Add(Me.Codes_HospitalsGroupBox)
        Me.TabPage4.ImageIndex = 4
        Me.TabPage4.Location = New System.Drawing.Point(4, 39)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.ToolTipText = "Κωδικοί"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Codes_OtherGroupBox
        '
        Me.Codes_OtherGroupBox.Controls.Add(Me.Codes_OtherListView)
        Me.Codes_OtherGroupBox.Controls.Add(Me.Codes_OtherToolStrip)
        Me.Codes_OtherGroupBox.Controls.Add(Me.Codes_OtherStatusStrip)
        Me.Codes_OtherGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Codes_OtherGroupBox.Location = New System.Drawing.Point(4, 66)
        Me.Codes_OtherGroupBox.Name = "Codes_OtherGroupBox"
        Me.Codes_OtherGroupBox.Size = New System.Drawing.Size(1087, 321)
        Me.Codes_OtherGroupBox.TabIndex = 6
        Me.Codes_OtherGroupBox.TabStop = False
        Me.Codes_OtherGroupBox.Text = "Λοιποί κωδικοί"
        '
        'Codes_OtherListView
        '
        Me.Codes_OtherListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.Codes_OtherListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Codes_OtherListView.FullRowSelect = True
        Me.Codes_OtherListView.GridLines = True
        Me.Codes_OtherListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Codes_OtherListView.HideSelection = False
        Me.Codes_OtherListView.Location = New System.Drawing.Point(3, 45)
        Me.Codes_OtherListView.Name = "Codes_OtherListView"
        Me.Codes_OtherListView.Size = New System.Drawing.Size(1081, 248)
        Me.Codes_OtherListView.TabIndex = 2
        Me.Codes_OtherListView.UseCompatibleStateImageBehavior = False
        Me.Codes_OtherListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Φορέας"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Ταμείο"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Όνομα χρήστη"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Κωδικός"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Κλειδάριθμος"
        Me.ColumnHeader5.Width = 220
        '
        'Codes_OtherToolStrip
        '
        Me.Codes_OtherToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Codes_OtherToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CodesOther_AddToolStripButton, Me.CodesOther_EditToolStripButton, Me.CodesOther_DeleteToolStripButton})
        Me.Codes_OtherToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.Codes_OtherToolStrip.Name = "Codes_OtherToolStrip"
        Me.Codes_OtherToolStrip.Size = New System.Drawing.Size(1081, 27)
        Me.Codes_OtherToolStrip.TabIndex = 1
        Me.Codes_OtherToolStrip.Text = "ToolStrip1"
        '
        'CodesOther_AddToolStripButton
        '
        Me.CodesOther_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CodesOther_AddToolStripButton.Image = My.Resources.Resources.add16
        Me.CodesOther_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CodesOther_AddToolStripButton.Name = "CodesOther_AddToolStripButton"
        Me.CodesOther_AddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.CodesOther_AddToolStripButton.Text = "ToolStripButton1"
        Me.CodesOther_AddToolStripButton.ToolTipText = "Προσθήκη"
        '
        'CodesOther_EditToolStripButton
        '
        Me.CodesOther_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CodesOther_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.CodesOther_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CodesOther_EditToolStripButton.Name = "CodesOther_EditToolStripButton"
        Me.CodesOther_EditToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.CodesOther_EditToolStripButton.Text = "ToolStripButton2"
        Me.CodesOther_EditToolStripButton.ToolTipText = "Επεξεργασία"
        '
        'CodesOther_DeleteToolStripButton
        '
        Me.CodesOther_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CodesOther_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.CodesOther_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CodesOther_DeleteToolStripButton.Name = "CodesOther_DeleteToolStripButton"
        Me.CodesOther_DeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.CodesOther_DeleteToolStripButton.Text = "ToolStripButton3"
        Me.CodesOther_DeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'Codes_OtherStatusStrip
        '
        Me.Codes_OtherStatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Codes_OtherStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CodesOtherTotalToolStripStatusLabel})
        Me.Codes_OtherStatusStrip.Location = New System.Drawing.Point(3, 293)
        Me.Codes_OtherStatusStrip.Name = "Codes_OtherStatusStrip"
        Me.Codes_OtherStatusStrip.Size = New System.Drawing.Size(1081, 25)
        Me.Codes_OtherStatusStrip.TabIndex = 0
        Me.Codes_OtherStatusStrip.Text = "StatusStrip1"
        '
        'CodesOtherTotalToolStripStatusLabel
        '
        Me.CodesOtherTotalToolStripStatusLabel.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.CodesOtherTotalToolStripStatusLabel.Name = "CodesOtherTotalToolStripStatusLabel"
        Me.CodesOtherTotalToolStripStatusLabel.Size = New System.Drawing.Size(235, 19)
        Me.CodesOtherTotalToolStripStatusLabel.Text = "CodesOtherTotalToolStripStatusLabel"
        '
        'Codes_TaxisnetGroupBox
        '
        Me.Codes_TaxisnetGroupBox.Controls.Add(Me.UserTaxisKleidarithmosTextBox)
        Me.Codes_TaxisnetGroupBox.Controls.Add(Me.Label34)
        Me.Codes_TaxisnetGroupBox.Controls.Add(Me.UserTaxisShowPassButton)
        Me.Codes_TaxisnetGroupBox.Controls.Add(Me.Label32)
        Me.Codes_TaxisnetGroupBox.Controls.Add(Me.UserTaxisPasswordTextBox)
        Me.Codes_TaxisnetGroupBox.Controls.Add(Me.UserTaxisUsernameTextBox)
        Me.Codes_TaxisnetGroupBox.Controls.Add(Me.Label33)
        Me.Codes_TaxisnetGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.Codes_TaxisnetGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Codes_TaxisnetGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.Codes_TaxisnetGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.Codes_TaxisnetGroupBox.Name = "Codes_TaxisnetGroupBox"
        Me.Codes_TaxisnetGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.Codes_TaxisnetGroupBox.Size = New System.Drawing.Size(1087, 62)
        Me.Codes_TaxisnetGroupBox.TabIndex = 0
        Me.Codes_TaxisnetGroupBox.TabStop = False
        Me.Codes_TaxisnetGroupBox.Text = "Taxisnet"
        '
        'UserTaxisKleidarithmosTextBox
        '
        Me.UserTaxisKleidarithmosTextBox.Location = New System.Drawing.Point(834, 23)
        Me.UserTaxisKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserTaxisKleidarithmosTextBox.Name = "UserTaxisKleidarithmosTextBox"
        Me.UserTaxisKleidarithmosTextBox.Size = New System.Drawing.Size(224, 22)
        Me.UserTaxisKleidarithmosTextBox.TabIndex = 3
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(713, 23)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(113, 24)
        Me.Label34.TabIndex = 28
        Me.Label34.Text = "Κλειδάριθμος:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserTaxisShowPassButton
        '
        Me.UserTaxisShowPassButton.Image = CType(resources.GetObject("UserTaxisShowPassButton.Image"), System.Drawing.Image)
        Me.UserTaxisShowPassButton.Location = New System.Drawing.Point(668, 23)
        Me.UserTaxisShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserTaxisShowPassButton.Name = "UserTaxisShowPassButton"
        Me.UserTaxisShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserTaxisShowPassButton.TabIndex = 2
        Me.UserTaxisShowPassButton.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(346, 25)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(82, 21)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "Κωδικός:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserTaxisPasswordTextBox
        '
        Me.UserTaxisPasswordTextBox.Location = New System.Drawing.Point(436, 24)
        Me.UserTaxisPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserTaxisPasswordTextBox.Name = "UserTaxisPasswordTextBox"
        Me.UserTaxisPasswordTextBox.Size = New System.Drawing.Size(224, 22)
        Me.UserTaxisPasswordTextBox.TabIndex = 1
        '
        'UserTaxisUsernameTextBox
        '
        Me.UserTaxisUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserTaxisUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserTaxisUsernameTextBox.Name = "UserTaxisUsernameTextBox"
        Me.UserTaxisUsernameTextBox.Size = New System.Drawing.Size(201, 22)
        Me.UserTaxisUsernameTextBox.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(7, 25)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(123, 21)
        Me.Label33.TabIndex = 23
        Me.Label33.Text = "Όνομα χρήστη:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Codes_HospitalsGroupBox
        '
        Me.Codes_HospitalsGroupBox.Controls.Add(Me.Codes_HospitalsListView)
        Me.Codes_HospitalsGroupBox.Controls.Add(Me.ToolStrip7)
        Me.Codes_HospitalsGroupBox.Controls.Add(Me.StatusStrip1)
        Me.Codes_HospitalsGroupBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Codes_HospitalsGroupBox.Location = New System.Drawing.Point(4, 387)
        Me.Codes_HospitalsGroupBox.Name = "Codes_HospitalsGroupBox"
        Me.Codes_HospitalsGroupBox.Size = New System.Drawing.Size(1087, 192)
        Me.Codes_HospitalsGroupBox.TabIndex = 7
        Me.Codes_HospitalsGroupBox.TabStop = False
        Me.Codes_HospitalsGroupBox.Text = "Κωδικοί για ραντεβού σε νοσοκομεία"
        '
        'Codes_HospitalsListView
        '
        Me.Codes_HospitalsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47})
        Me.Codes_HospitalsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Codes_HospitalsListView.FullRowSelect = True
        Me.Codes_HospitalsListView.GridLines = True
        Me.Codes_HospitalsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Codes_HospitalsListView.HideSelection = False
        Me.Codes_HospitalsListView.Location = New System.Drawing.Point(3, 45)
        Me.Codes_HospitalsListView.Name = "Codes_HospitalsListView"
        Me.Codes_HospitalsListView.Size = New System.Drawing.Size(1081, 119)
        Me.Codes_HospitalsListView.TabIndex = 2
        Me.Codes_HospitalsListView.UseCompatibleStateImageBehavior = False
        Me.Codes_HospitalsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Index"
        Me.ColumnHeader44.Width = 0
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Νοσοκομείο"
        Me.ColumnHeader45.Width = 120
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Όνομα χρήστη"
        Me.ColumnHeader46.Width = 120
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Κωδικός"
        Me.ColumnHeader47.Width = 120
        '
        'ToolStrip7
        '
        Me.ToolStrip7.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CodesHospitals_AddToolStripButton, Me.CodesHospitals_EditToolStripButton, Me.CodesHospitals_DeleteToolStripButton})
        Me.ToolStrip7.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(1081, 27)
        Me.ToolStrip7.TabIndex = 1
        Me.ToolStrip7.Text = "ToolStrip1"
        '
        'CodesHospitals_AddToolStripButton
        '
        Me.CodesHospitals_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CodesHospitals_AddToolStripButton.Image = My.Resources.Resources.add16
        Me.CodesHospitals_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CodesHospitals_AddToolStripButton.Name = "CodesHospitals_AddToolStripButton"
        Me.CodesHospitals_AddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.CodesHospitals_AddToolStripButton.Text = "ToolStripButton1"
        Me.CodesHospitals_AddToolStripButton.ToolTipText = "Προσθήκη"
        '
        'CodesHospitals_EditToolStripButton
        '
        Me.CodesHospitals_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CodesHospitals_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.CodesHospitals_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CodesHospitals_EditToolStripButton.Name = "CodesHospitals_EditToolStripButton"
        Me.CodesHospitals_EditToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.CodesHospitals_EditToolStripButton.Text = "ToolStripButton2"
        Me.CodesHospitals_EditToolStripButton.ToolTipText = "Επεξεργασία"
        '
        'CodesHospitals_DeleteToolStripButton
        '
        Me.CodesHospitals_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CodesHospitals_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.CodesHospitals_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CodesHospitals_DeleteToolStripButton.Name = "CodesHospitals_DeleteToolStripButton"
        Me.CodesHospitals_DeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.CodesHospitals_DeleteToolStripButton.Text = "ToolStripButton3"
        Me.CodesHospitals_DeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CodesHospitalsTotalToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 164)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1081, 25)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'CodesHospitalsTotalToolStripStatusLabel
        '
        Me.CodesHospitalsTotalToolStripStatusLabel.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.CodesHospitalsTotalToolStripStatusLabel.Name = "CodesHospitalsTotalToolStripStatusLabel"
        Me.CodesHospitalsTotalToolStripStatusLabel.Size = New System.Drawing.Size(255, 19)
        Me.CodesHospitalsTotalToolStripStatusLabel.Text = "CodesHospitalsTotalToolStripStatusLabel"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.UserChildrenInfoGroupBox)
        Me.TabPage5.Controls.Add(Me.UserSoulmateInfoGroupBox)
        Me.TabPage5.ImageIndex = 5
        Me.TabPage5.Location = New System.Drawing.Point(4, 39)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.ToolTipText = "Οικογένεια"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'UserChildrenInfoGroupBox
        '
        Me.UserChildrenInfoGroupBox.Controls.Add(Me.UserChildrenInfoListView)
        Me.UserChildrenInfoGroupBox.Controls.Add(Me.UserChildrenInfoToolStrip)
        Me.UserChildrenInfoGroupBox.Controls.Add(Me.StatusStrip2)
        Me.UserChildrenInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserChildrenInfoGroupBox.Location = New System.Drawing.Point(3, 138)
        Me.UserChildrenInfoGroupBox.Name = "UserChildrenInfoGroupBox"
        Me.UserChildrenInfoGroupBox.Size = New System.Drawing.Size(1089, 442)
        Me.UserChildrenInfoGroupBox.TabIndex = 1
        Me.UserChildrenInfoGroupBox.TabStop = False
        Me.UserChildrenInfoGroupBox.Text = "Παιδιά"
        '
        'UserChildrenInfoListView
        '
        Me.UserChildrenInfoListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.UserChildrenInfoListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserChildrenInfoListView.FullRowSelect = True
        Me.UserChildrenInfoListView.GridLines = True
        Me.UserChildrenInfoListView.HideSelection = False
        Me.UserChildrenInfoListView.Location = New System.Drawing.Point(3, 45)
        Me.UserChildrenInfoListView.Name = "UserChildrenInfoListView"
        Me.UserChildrenInfoListView.Size = New System.Drawing.Size(1083, 368)
        Me.UserChildrenInfoListView.TabIndex = 4
        Me.UserChildrenInfoListView.UseCompatibleStateImageBehavior = False
        Me.UserChildrenInfoListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Index"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Επώνυμο"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Όνομα"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Όνομα πατέρα"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Όνομα μητέρας"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Ημερ/νία γέννησης"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ΑΜΚΑ"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "ΑΦΜ"
        '
        'UserChildrenInfoToolStrip
        '
        Me.UserChildrenInfoToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.UserChildrenInfoToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserChildrenInfo_AddToolStripButton, Me.UserChildrenInfo_EditToolStripButton, Me.UserChildrenInfo_DeleteToolStripButton, Me.ToolStripSeparator2, Me.UserChildrenInfo_GetGovFoitisiToolStripButton, Me.ToolStripSeparator8, Me.UserChildrenInfo_OpenA21ToolStripButton, Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton, Me.ToolStripSeparator9, Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton, Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton, Me.UserChildrenInfo_InsertToolStripButton})
        Me.UserChildrenInfoToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.UserChildrenInfoToolStrip.Name = "UserChildrenInfoToolStrip"
        Me.UserChildrenInfoToolStrip.Size = New System.Drawing.Size(1083, 27)
        Me.UserChildrenInfoToolStrip.TabIndex = 0
        Me.UserChildrenInfoToolStrip.Text = "ToolStrip1"
        '
        'UserChildrenInfo_AddToolStripButton
        '
        Me.UserChildrenInfo_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_AddToolStripButton.Image = My.Resources.Resources.add16
        Me.UserChildrenInfo_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_AddToolStripButton.Name = "UserChildrenInfo_AddToolStripButton"
        Me.UserChildrenInfo_AddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_AddToolStripButton.Text = "ToolStripButton1"
        Me.UserChildrenInfo_AddToolStripButton.ToolTipText = "Προσθήκη"
        '
        'UserChildrenInfo_EditToolStripButton
        '
        Me.UserChildrenInfo_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.UserChildrenInfo_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_EditToolStripButton.Name = "UserChildrenInfo_EditToolStripButton"
        Me.UserChildrenInfo_EditToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_EditToolStripButton.Text = "ToolStripButton2"
        Me.UserChildrenInfo_EditToolStripButton.ToolTipText = "Επεξεργασία"
        '
        'UserChildrenInfo_DeleteToolStripButton
        '
        Me.UserChildrenInfo_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.UserChildrenInfo_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_DeleteToolStripButton.Name = "UserChildrenInfo_DeleteToolStripButton"
        Me.UserChildrenInfo_DeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_DeleteToolStripButton.Text = "ToolStripButton3"
        Me.UserChildrenInfo_DeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'UserChildrenInfo_GetGovFoitisiToolStripButton
        '
        Me.UserChildrenInfo_GetGovFoitisiToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_GetGovFoitisiToolStripButton.Image = CType(resources.GetObject("UserChildrenInfo_GetGovFoitisiToolStripButton.Image"), System.Drawing.Image)
        Me.UserChildrenInfo_GetGovFoitisiToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_GetGovFoitisiToolStripButton.Name = "UserChildrenInfo_GetGovFoitisiToolStripButton"
        Me.UserChildrenInfo_GetGovFoitisiToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_GetGovFoitisiToolStripButton.Text = "ToolStripButton1"
        Me.UserChildrenInfo_GetGovFoitisiToolStripButton.ToolTipText = "Άντληση στοιχείων φοίτησης από Gov.GR"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 27)
        '
        'UserChildrenInfo_OpenA21ToolStripButton
        '
        Me.UserChildrenInfo_OpenA21ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_OpenA21ToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UserChildrenInfo_OpenA21ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_OpenA21ToolStripButton.Name = "UserChildrenInfo_OpenA21ToolStripButton"
        Me.UserChildrenInfo_OpenA21ToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_OpenA21ToolStripButton.Text = "ToolStripButton1"
        Me.UserChildrenInfo_OpenA21ToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας Α21"
        '
        'UserChildrenInfo_GetInfoFromA21viewToolStripButton
        '
        Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton.Image = My.Resources.Resources.autofill32
        Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton.Name = "UserChildrenInfo_GetInfoFromA21viewToolStripButton"
        Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton.Text = "ToolStripButton2"
        Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton.ToolTipText = "Εισαγωγή και επεξεργασία κειμένου"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'UserChildrenInfo_InsertChildrenofSoulmateToolStripButton
        '
        Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton.Image = My.Resources.Resources.family32
        Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton.Name = "UserChildrenInfo_InsertChildrenofSoulmateToolStripButton"
        Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton.Text = "ToolStripButton1"
        Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton.ToolTipText = "Επικαιροποίηση παιδιών από σύζυγο"
        '
        'UserChildrenInfo_InsertChildrenofOtherToolStripButton
        '
        Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton.Image = My.Resources.Resources.childrenfromother32
        Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton.Name = "UserChildrenInfo_InsertChildrenofOtherToolStripButton"
        Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton.Text = "ToolStripButton1"
        Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton.ToolTipText = "Επικαιροποίηση παιδιών από άλλον χρήστη"
        '
        'UserChildrenInfo_InsertToolStripButton
        '
        Me.UserChildrenInfo_InsertToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserChildrenInfo_InsertToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.UserChildrenInfo_InsertToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserChildrenInfo_InsertToolStripButton.Name = "UserChildrenInfo_InsertToolStripButton"
        Me.UserChildrenInfo_InsertToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserChildrenInfo_InsertToolStripButton.Text = "ToolStripButton1"
        Me.UserChildrenInfo_InsertToolStripButton.ToolTipText = "Εισαγωγή άλλου χρήστη ως παιδί"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChildrenTotalToolStripStatusLabel})
        Me.StatusStrip2.Location = New System.Drawing.Point(3, 413)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1083, 26)
        Me.StatusStrip2.TabIndex = 5
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ChildrenTotalToolStripStatusLabel
        '
        Me.ChildrenTotalToolStripStatusLabel.Name = "ChildrenTotalToolStripStatusLabel"
        Me.ChildrenTotalToolStripStatusLabel.Size = New System.Drawing.Size(153, 20)
        Me.ChildrenTotalToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'UserSoulmateInfoGroupBox
        '
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.ToolStrip1)
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.UserAMKASizigouTextBox)
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.Label69)
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.Label55)
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.UserOnomaSizigouTextBox)
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.UserEponimoSizigouTextBox)
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.Label56)
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.Label54)
        Me.UserSoulmateInfoGroupBox.Controls.Add(Me.UserAFMSizigouTextBox)
        Me.UserSoulmateInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserSoulmateInfoGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.UserSoulmateInfoGroupBox.Name = "UserSoulmateInfoGroupBox"
        Me.UserSoulmateInfoGroupBox.Size = New System.Drawing.Size(1089, 135)
        Me.UserSoulmateInfoGroupBox.TabIndex = 0
        Me.UserSoulmateInfoGroupBox.TabStop = False
        Me.UserSoulmateInfoGroupBox.Text = "Σύζυγος"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertUserToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1083, 27)
        Me.ToolStrip1.TabIndex = 69
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'InsertUserToolStripButton
        '
        Me.InsertUserToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.InsertUserToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.InsertUserToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InsertUserToolStripButton.Name = "InsertUserToolStripButton"
        Me.InsertUserToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.InsertUserToolStripButton.Text = "ToolStripButton1"
        Me.InsertUserToolStripButton.ToolTipText = "Εισαγωγή από άλλο χρήστη"
        '
        'UserAMKASizigouTextBox
        '
        Me.UserAMKASizigouTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAMKASizigouTextBox.Location = New System.Drawing.Point(527, 60)
        Me.UserAMKASizigouTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAMKASizigouTextBox.MaxLength = 11
        Me.UserAMKASizigouTextBox.Name = "UserAMKASizigouTextBox"
        Me.UserAMKASizigouTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserAMKASizigouTextBox.TabIndex = 1
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(371, 60)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(148, 21)
        Me.Label69.TabIndex = 68
        Me.Label69.Text = "A.M.K.A. συζύγου:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(371, 95)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(148, 21)
        Me.Label55.TabIndex = 66
        Me.Label55.Text = "Όνομα συζύγου:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOnomaSizigouTextBox
        '
        Me.UserOnomaSizigouTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserOnomaSizigouTextBox.Location = New System.Drawing.Point(527, 95)
        Me.UserOnomaSizigouTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOnomaSizigouTextBox.Name = "UserOnomaSizigouTextBox"
        Me.UserOnomaSizigouTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserOnomaSizigouTextBox.TabIndex = 3
        '
        'UserEponimoSizigouTextBox
        '
        Me.UserEponimoSizigouTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEponimoSizigouTextBox.Location = New System.Drawing.Point(163, 95)
        Me.UserEponimoSizigouTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEponimoSizigouTextBox.Name = "UserEponimoSizigouTextBox"
        Me.UserEponimoSizigouTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEponimoSizigouTextBox.TabIndex = 2
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(7, 95)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(148, 21)
        Me.Label56.TabIndex = 65
        Me.Label56.Text = "Επώνυμο συζύγου:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(7, 60)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(148, 21)
        Me.Label54.TabIndex = 64
        Me.Label54.Text = "ΑΦΜ συζύγου:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserAFMSizigouTextBox
        '
        Me.UserAFMSizigouTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAFMSizigouTextBox.Location = New System.Drawing.Point(163, 60)
        Me.UserAFMSizigouTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAFMSizigouTextBox.MaxLength = 9
        Me.UserAFMSizigouTextBox.Name = "UserAFMSizigouTextBox"
        Me.UserAFMSizigouTextBox.Size = New System.Drawing.Size(85, 22)
        Me.UserAFMSizigouTextBox.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.UserForeigner_ResidencePermitGroupBox)
        Me.TabPage6.Controls.Add(Me.UserForeigner_PassportGroupBox)
        Me.TabPage6.ImageIndex = 6
        Me.TabPage6.Location = New System.Drawing.Point(4, 39)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.ToolTipText = "Αλλοδαποί"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'UserForeigner_ResidencePermitGroupBox
        '
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.UserForeigner_NationalityTextBox)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.Label63)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.ToolStrip4)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.Label62)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.ClearForeignerResidencePermitIssueDateButton)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.ClearForeignerResidencePermitEndDateButton)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.UserForeigner_ResidencePermitNumberTextBox)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.UserForeigner_ResidencePermitEndDateDateTimePicker)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.Label52)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.Label51)
        Me.UserForeigner_ResidencePermitGroupBox.Controls.Add(Me.UserForeigner_ResidencePermitIssueDateDateTimePicker)
        Me.UserForeigner_ResidencePermitGroupBox.Location = New System.Drawing.Point(415, 18)
        Me.UserForeigner_ResidencePermitGroupBox.Name = "UserForeigner_ResidencePermitGroupBox"
        Me.UserForeigner_ResidencePermitGroupBox.Size = New System.Drawing.Size(385, 204)
        Me.UserForeigner_ResidencePermitGroupBox.TabIndex = 76
        Me.UserForeigner_ResidencePermitGroupBox.TabStop = False
        Me.UserForeigner_ResidencePermitGroupBox.Text = "Στοιχεία άδειας διαμονής"
        '
        'UserForeigner_NationalityTextBox
        '
        Me.UserForeigner_NationalityTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserForeigner_NationalityTextBox.Location = New System.Drawing.Point(163, 160)
        Me.UserForeigner_NationalityTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserForeigner_NationalityTextBox.Name = "UserForeigner_NationalityTextBox"
        Me.UserForeigner_NationalityTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserForeigner_NationalityTextBox.TabIndex = 75
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(7, 160)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(148, 21)
        Me.Label63.TabIndex = 76
        Me.Label63.Text = "Εθνικότητα:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip4
        '
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResidencePermitStartServiceToolStripButton, Me.ResidencePermitGetfromTextToolStripButton, Me.ResidencePermitClearToolStripButton})
        Me.ToolStrip4.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(379, 27)
        Me.ToolStrip4.TabIndex = 74
        Me.ToolStrip4.Text = "ToolStrip2"
        '
        'ResidencePermitStartServiceToolStripButton
        '
        Me.ResidencePermitStartServiceToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResidencePermitStartServiceToolStripButton.Image = My.Resources.Resources.webservices32
        Me.ResidencePermitStartServiceToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResidencePermitStartServiceToolStripButton.Name = "ResidencePermitStartServiceToolStripButton"
        Me.ResidencePermitStartServiceToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ResidencePermitStartServiceToolStripButton.Text = "ToolStripButton1"
        Me.ResidencePermitStartServiceToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας Πορείας φακέλου πολίτη τρίτης χώρας"
        '
        'ResidencePermitGetfromTextToolStripButton
        '
        Me.ResidencePermitGetfromTextToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResidencePermitGetfromTextToolStripButton.Image = My.Resources.Resources.autofill32
        Me.ResidencePermitGetfromTextToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResidencePermitGetfromTextToolStripButton.Name = "ResidencePermitGetfromTextToolStripButton"
        Me.ResidencePermitGetfromTextToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ResidencePermitGetfromTextToolStripButton.Text = "ToolStripButton1"
        Me.ResidencePermitGetfromTextToolStripButton.ToolTipText = "Εισαγωγή και επεξεργασία κειμένου"
        '
        'ResidencePermitClearToolStripButton
        '
        Me.ResidencePermitClearToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ResidencePermitClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResidencePermitClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.ResidencePermitClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResidencePermitClearToolStripButton.Name = "ResidencePermitClearToolStripButton"
        Me.ResidencePermitClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ResidencePermitClearToolStripButton.Text = "ToolStripButton1"
        Me.ResidencePermitClearToolStripButton.ToolTipText = "Καθαρισμός όλων"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(7, 55)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(148, 21)
        Me.Label62.TabIndex = 61
        Me.Label62.Text = "Αρ. άδειας διαμονής"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClearForeignerResidencePermitIssueDateButton
        '
        Me.ClearForeignerResidencePermitIssueDateButton.Image = CType(resources.GetObject("ClearForeignerResidencePermitIssueDateButton.Image"), System.Drawing.Image)
        Me.ClearForeignerResidencePermitIssueDateButton.Location = New System.Drawing.Point(335, 90)
        Me.ClearForeignerResidencePermitIssueDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearForeignerResidencePermitIssueDateButton.Name = "ClearForeignerResidencePermitIssueDateButton"
        Me.ClearForeignerResidencePermitIssueDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearForeignerResidencePermitIssueDateButton.TabIndex = 2
        Me.ClearForeignerResidencePermitIssueDateButton.UseVisualStyleBackColor = True
        '
        'ClearForeignerResidencePermitEndDateButton
        '
        Me.ClearForeignerResidencePermitEndDateButton.Image = CType(resources.GetObject("ClearForeignerResidencePermitEndDateButton.Image"), System.Drawing.Image)
        Me.ClearForeignerResidencePermitEndDateButton.Location = New System.Drawing.Point(336, 128)
        Me.ClearForeignerResidencePermitEndDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearForeignerResidencePermitEndDateButton.Name = "ClearForeignerResidencePermitEndDateButton"
        Me.ClearForeignerResidencePermitEndDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearForeignerResidencePermitEndDateButton.TabIndex = 4
        Me.ClearForeignerResidencePermitEndDateButton.UseVisualStyleBackColor = True
        '
        'UserForeigner_ResidencePermitNumberTextBox
        '
        Me.UserForeigner_ResidencePermitNumberTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserForeigner_ResidencePermitNumberTextBox.Location = New System.Drawing.Point(163, 55)
        Me.UserForeigner_ResidencePermitNumberTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserForeigner_ResidencePermitNumberTextBox.Name = "UserForeigner_ResidencePermitNumberTextBox"
        Me.UserForeigner_ResidencePermitNumberTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserForeigner_ResidencePermitNumberTextBox.TabIndex = 0
        '
        'UserForeigner_ResidencePermitEndDateDateTimePicker
        '
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker.Location = New System.Drawing.Point(163, 128)
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker.Name = "UserForeigner_ResidencePermitEndDateDateTimePicker"
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker.TabIndex = 3
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(7, 90)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(148, 21)
        Me.Label52.TabIndex = 63
        Me.Label52.Text = "Ημερ/νία έκδοσης:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(7, 128)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(148, 21)
        Me.Label51.TabIndex = 66
        Me.Label51.Text = "Ημερ/νία λήξης:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserForeigner_ResidencePermitIssueDateDateTimePicker
        '
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker.Location = New System.Drawing.Point(163, 90)
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker.Name = "UserForeigner_ResidencePermitIssueDateDateTimePicker"
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker.TabIndex = 1
        '
        'UserForeigner_PassportGroupBox
        '
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.Label48)
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.UserForeigner_PassportNumberCopyFromIDButton)
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.ClearForeignerPassportIssueDateButton)
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.ClearForeignerPassportEndDateButton)
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.UserForeigner_PassportNumberTextBox)
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.Label49)
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.UserForeigner_PassportIssueDateDateTimePicker)
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.Label50)
        Me.UserForeigner_PassportGroupBox.Controls.Add(Me.UserForeigner_PassportEndDateDateTimePicker)
        Me.UserForeigner_PassportGroupBox.Location = New System.Drawing.Point(8, 18)
        Me.UserForeigner_PassportGroupBox.Name = "UserForeigner_PassportGroupBox"
        Me.UserForeigner_PassportGroupBox.Size = New System.Drawing.Size(385, 204)
        Me.UserForeigner_PassportGroupBox.TabIndex = 75
        Me.UserForeigner_PassportGroupBox.TabStop = False
        Me.UserForeigner_PassportGroupBox.Text = "Στοιχεία διαβατηρίου"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(7, 59)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(148, 21)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "Αρ. διαβατηρίου"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserForeigner_PassportNumberCopyFromIDButton
        '
        Me.UserForeigner_PassportNumberCopyFromIDButton.Image = My.Resources.Resources.copy16
        Me.UserForeigner_PassportNumberCopyFromIDButton.Location = New System.Drawing.Point(335, 59)
        Me.UserForeigner_PassportNumberCopyFromIDButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserForeigner_PassportNumberCopyFromIDButton.Name = "UserForeigner_PassportNumberCopyFromIDButton"
        Me.UserForeigner_PassportNumberCopyFromIDButton.Size = New System.Drawing.Size(27, 25)
        Me.UserForeigner_PassportNumberCopyFromIDButton.TabIndex = 74
        Me.HelpToolTip.SetToolTip(Me.UserForeigner_PassportNumberCopyFromIDButton, "Αντιγραφή στοιχείων διαβατηρίου από καρτέλα Βασικών Στοιχείων")
        Me.UserForeigner_PassportNumberCopyFromIDButton.UseVisualStyleBackColor = True
        '
        'ClearForeignerPassportIssueDateButton
        '
        Me.ClearForeignerPassportIssueDateButton.Image = CType(resources.GetObject("ClearForeignerPassportIssueDateButton.Image"), System.Drawing.Image)
        Me.ClearForeignerPassportIssueDateButton.Location = New System.Drawing.Point(335, 94)
        Me.ClearForeignerPassportIssueDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearForeignerPassportIssueDateButton.Name = "ClearForeignerPassportIssueDateButton"
        Me.ClearForeignerPassportIssueDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearForeignerPassportIssueDateButton.TabIndex = 2
        Me.ClearForeignerPassportIssueDateButton.UseVisualStyleBackColor = True
        '
        'ClearForeignerPassportEndDateButton
        '
        Me.ClearForeignerPassportEndDateButton.Image = CType(resources.GetObject("ClearForeignerPassportEndDateButton.Image"), System.Drawing.Image)
        Me.ClearForeignerPassportEndDateButton.Location = New System.Drawing.Point(335, 133)
        Me.ClearForeignerPassportEndDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearForeignerPassportEndDateButton.Name = "ClearForeignerPassportEndDateButton"
        Me.ClearForeignerPassportEndDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearForeignerPassportEndDateButton.TabIndex = 4
        Me.ClearForeignerPassportEndDateButton.UseVisualStyleBackColor = True
        '
        'UserForeigner_PassportNumberTextBox
        '
        Me.UserForeigner_PassportNumberTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserForeigner_PassportNumberTextBox.Location = New System.Drawing.Point(163, 59)
        Me.UserForeigner_PassportNumberTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserForeigner_PassportNumberTextBox.Name = "UserForeigner_PassportNumberTextBox"
        Me.UserForeigner_PassportNumberTextBox.Size = New System.Drawing.Size(161, 22)
        Me.UserForeigner_PassportNumberTextBox.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(7, 94)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(148, 21)
        Me.Label49.TabIndex = 55
        Me.Label49.Text = "Ημερ/νία έκδοσης:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserForeigner_PassportIssueDateDateTimePicker
        '
        Me.UserForeigner_PassportIssueDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserForeigner_PassportIssueDateDateTimePicker.Location = New System.Drawing.Point(163, 94)
        Me.UserForeigner_PassportIssueDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserForeigner_PassportIssueDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserForeigner_PassportIssueDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserForeigner_PassportIssueDateDateTimePicker.Name = "UserForeigner_PassportIssueDateDateTimePicker"
        Me.UserForeigner_PassportIssueDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.UserForeigner_PassportIssueDateDateTimePicker.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(7, 132)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(148, 21)
        Me.Label50.TabIndex = 58
        Me.Label50.Text = "Ημερ/νία λήξης:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserForeigner_PassportEndDateDateTimePicker
        '
        Me.UserForeigner_PassportEndDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserForeigner_PassportEndDateDateTimePicker.Location = New System.Drawing.Point(163, 132)
        Me.UserForeigner_PassportEndDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserForeigner_PassportEndDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserForeigner_PassportEndDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserForeigner_PassportEndDateDateTimePicker.Name = "UserForeigner_PassportEndDateDateTimePicker"
        Me.UserForeigner_PassportEndDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.UserForeigner_PassportEndDateDateTimePicker.TabIndex = 3
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.UserCarsInfoGroupBox)
        Me.TabPage7.Controls.Add(Me.UserCarLicenceEndDateDateTimePicker)
        Me.TabPage7.Controls.Add(Me.Label47)
        Me.TabPage7.Controls.Add(Me.ClearLicenceEndDateButton)
        Me.TabPage7.ImageIndex = 7
        Me.TabPage7.Location = New System.Drawing.Point(4, 39)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.ToolTipText = "Αυτοκίνητα"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'UserCarsInfoGroupBox
        '
        Me.UserCarsInfoGroupBox.Controls.Add(Me.UserCarsInfoListView)
        Me.UserCarsInfoGroupBox.Controls.Add(Me.UserCarsInfoToolStrip)
        Me.UserCarsInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserCarsInfoGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.UserCarsInfoGroupBox.Name = "UserCarsInfoGroupBox"
        Me.UserCarsInfoGroupBox.Size = New System.Drawing.Size(1089, 488)
        Me.UserCarsInfoGroupBox.TabIndex = 56
        Me.UserCarsInfoGroupBox.TabStop = False
        Me.UserCarsInfoGroupBox.Text = "Αυτοκίνητα"
        '
        'UserCarsInfoListView
        '
        Me.UserCarsInfoListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22})
        Me.UserCarsInfoListView.ContextMenuStrip = Me.CarsOptionsContextMenuStrip
        Me.UserCarsInfoListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserCarsInfoListView.FullRowSelect = True
        Me.UserCarsInfoListView.GridLines = True
        Me.UserCarsInfoListView.HideSelection = False
        Me.UserCarsInfoListView.Location = New System.Drawing.Point(3, 45)
        Me.UserCarsInfoListView.Name = "UserCarsInfoListView"
        Me.UserCarsInfoListView.Size = New System.Drawing.Size(1083, 440)
        Me.UserCarsInfoListView.TabIndex = 4
        Me.UserCarsInfoListView.UseCompatibleStateImageBehavior = False
        Me.UserCarsInfoListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Index"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Πινακίδα"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Περιγραφή"
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Τύπος"
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Χρώμα"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Έτος κατασκευής"
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Ασφαλιστική εταιρία"
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Ημερ/νία λήξης ασφάλισης"
        '
        'CarsOptionsContextMenuStrip
        '
        Me.CarsOptionsContextMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CarsOptionsContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CarOptions_IsSoulmateToolStripMenuItem})
        Me.CarsOptionsContextMenuStrip.Name = "CarsOptionsContextMenuStrip"
        Me.CarsOptionsContextMenuStrip.Size = New System.Drawing.Size(157, 30)
        '
        'CarOptions_IsSoulmateToolStripMenuItem
        '
        Me.CarOptions_IsSoulmateToolStripMenuItem.Image = My.Resources.Resources.man_woman32
        Me.CarOptions_IsSoulmateToolStripMenuItem.Name = "CarOptions_IsSoulmateToolStripMenuItem"
        Me.CarOptions_IsSoulmateToolStripMenuItem.Size = New System.Drawing.Size(156, 26)
        Me.CarOptions_IsSoulmateToolStripMenuItem.Text = "ΙΧ συζύγου"
        '
        'UserCarsInfoToolStrip
        '
        Me.UserCarsInfoToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.UserCarsInfoToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserCarInfo_AddToolStripButton, Me.UserCarInfo_EditToolStripButton, Me.UserCarInfo_DeleteToolStripButton, Me.ToolStripSeparator7, Me.UserCarInfo_SendToSoulmateToolStripButton, Me.ToolStripSeparator10, Me.UserCarInfo_AADEGetPlatesToolStripButton, Me.ToolStripSeparator12, Me.UserCarInfo_GovInfoToolStripButton, Me.UserCarInfo_LoadHICInfoToolStripButton})
        Me.UserCarsInfoToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.UserCarsInfoToolStrip.Name = "UserCarsInfoToolStrip"
        Me.UserCarsInfoToolStrip.Size = New System.Drawing.Size(1083, 27)
        Me.UserCarsInfoToolStrip.TabIndex = 0
        Me.UserCarsInfoToolStrip.Text = "ToolStrip1"
        '
        'UserCarInfo_AddToolStripButton
        '
        Me.UserCarInfo_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserCarInfo_AddToolStripButton.Image = My.Resources.Resources.add16
        Me.UserCarInfo_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserCarInfo_AddToolStripButton.Name = "UserCarInfo_AddToolStripButton"
        Me.UserCarInfo_AddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserCarInfo_AddToolStripButton.Text = "ToolStripButton1"
        Me.UserCarInfo_AddToolStripButton.ToolTipText = "Προσθήκη"
        '
        'UserCarInfo_EditToolStripButton
        '
        Me.UserCarInfo_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserCarInfo_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.UserCarInfo_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserCarInfo_EditToolStripButton.Name = "UserCarInfo_EditToolStripButton"
        Me.UserCarInfo_EditToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserCarInfo_EditToolStripButton.Text = "ToolStripButton2"
        Me.UserCarInfo_EditToolStripButton.ToolTipText = "Επεξεργασία"
        '
        'UserCarInfo_DeleteToolStripButton
        '
        Me.UserCarInfo_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserCarInfo_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.UserCarInfo_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserCarInfo_DeleteToolStripButton.Name = "UserCarInfo_DeleteToolStripButton"
        Me.UserCarInfo_DeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserCarInfo_DeleteToolStripButton.Text = "ToolStripButton3"
        Me.UserCarInfo_DeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'UserCarInfo_SendToSoulmateToolStripButton
        '
        Me.UserCarInfo_SendToSoulmateToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserCarInfo_SendToSoulmateToolStripButton.Image = My.Resources.Resources.man_woman32
        Me.UserCarInfo_SendToSoulmateToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserCarInfo_SendToSoulmateToolStripButton.Name = "UserCarInfo_SendToSoulmateToolStripButton"
        Me.UserCarInfo_SendToSoulmateToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserCarInfo_SendToSoulmateToolStripButton.Text = "ToolStripButton3"
        Me.UserCarInfo_SendToSoulmateToolStripButton.ToolTipText = "Χαρακτηρισμός ως ΙΧ συζύγου"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        '
        'UserCarInfo_AADEGetPlatesToolStripButton
        '
        Me.UserCarInfo_AADEGetPlatesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserCarInfo_AADEGetPlatesToolStripButton.Image = My.Resources.Resources.logos_aade
        Me.UserCarInfo_AADEGetPlatesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserCarInfo_AADEGetPlatesToolStripButton.Name = "UserCarInfo_AADEGetPlatesToolStripButton"
        Me.UserCarInfo_AADEGetPlatesToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserCarInfo_AADEGetPlatesToolStripButton.Text = "ToolStripButton1"
        '
    End Sub
End Class
