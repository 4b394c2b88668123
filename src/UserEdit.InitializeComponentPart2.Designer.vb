Partial Class UserEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(UserEdit))
        Me.GroupBox2.Controls.Add(Me.ToolStrip8)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.UserAMIKATextBox)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.UserAMOAEETextBox)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.UserAMOAEDTextBox)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.UserAMOGATextBox)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.UserAMDIASTextBox)
        Me.GroupBox2.Location = New Point(761, 147)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New Size(308, 281)
        Me.GroupBox2.TabIndex = 81
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Μητρώα"
        '
        'Label105
        '
        Me.Label105.Location = New Point(7, 234)
        Me.Label105.Margin = New Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New Size(130, 21)
        Me.Label105.TabIndex = 89
        Me.Label105.Text = "Α.Μ. Εργοδότη:"
        Me.Label105.TextAlign = ContentAlignment.MiddleRight
        '
        'UserAMETextBox
        '
        Me.UserAMETextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserAMETextBox.Location = New Point(145, 234)
        Me.UserAMETextBox.Margin = New Padding(4)
        Me.UserAMETextBox.Name = "UserAMETextBox"
        Me.UserAMETextBox.Size = New Size(156, 22)
        Me.UserAMETextBox.TabIndex = 88
        '
        'ToolStrip8
        '
        Me.ToolStrip8.ImageScalingSize = New Size(20, 20)
        Me.ToolStrip8.Items.AddRange(New ToolStripItem() {Me.UseBasicInfo_GetAM_EFKAToolStripButton})
        Me.ToolStrip8.Location = New Point(3, 18)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New Size(302, 27)
        Me.ToolStrip8.TabIndex = 87
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'UseBasicInfo_GetAM_EFKAToolStripButton
        '
        Me.UseBasicInfo_GetAM_EFKAToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.UseBasicInfo_GetAM_EFKAToolStripButton.Enabled = False
        Me.UseBasicInfo_GetAM_EFKAToolStripButton.Image = My.Resources.Resources.logos_efka
        Me.UseBasicInfo_GetAM_EFKAToolStripButton.ImageTransparentColor = Color.Magenta
        Me.UseBasicInfo_GetAM_EFKAToolStripButton.Name = "UseBasicInfo_GetAM_EFKAToolStripButton"
        Me.UseBasicInfo_GetAM_EFKAToolStripButton.Size = New Size(29, 24)
        Me.UseBasicInfo_GetAM_EFKAToolStripButton.Text = "ToolStripButton1"
        Me.UseBasicInfo_GetAM_EFKAToolStripButton.ToolTipText = "Άντληση αριθμού μητρώου ταμείων (ΙΚΑ, ΟΑΕΕ, ΟΓΑ). Προσωρινά μη διαθέσιμο."
        '
        'Label57
        '
        Me.Label57.Location = New Point(7, 59)
        Me.Label57.Margin = New Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New Size(130, 21)
        Me.Label57.TabIndex = 48
        Me.Label57.Text = "A.M. Ι.Κ.Α.:"
        Me.Label57.TextAlign = ContentAlignment.MiddleRight
        '
        'UserAMIKATextBox
        '
        Me.UserAMIKATextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserAMIKATextBox.Location = New Point(145, 59)
        Me.UserAMIKATextBox.Margin = New Padding(4)
        Me.UserAMIKATextBox.Name = "UserAMIKATextBox"
        Me.UserAMIKATextBox.Size = New Size(156, 22)
        Me.UserAMIKATextBox.TabIndex = 0
        '
        'Label59
        '
        Me.Label59.Location = New Point(7, 94)
        Me.Label59.Margin = New Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New Size(130, 21)
        Me.Label59.TabIndex = 50
        Me.Label59.Text = "Α.Μ. Ο.Α.Ε.Ε.:"
        Me.Label59.TextAlign = ContentAlignment.MiddleRight
        '
        'UserAMOAEETextBox
        '
        Me.UserAMOAEETextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserAMOAEETextBox.Location = New Point(145, 94)
        Me.UserAMOAEETextBox.Margin = New Padding(4)
        Me.UserAMOAEETextBox.Name = "UserAMOAEETextBox"
        Me.UserAMOAEETextBox.Size = New Size(156, 22)
        Me.UserAMOAEETextBox.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.Location = New Point(7, 129)
        Me.Label35.Margin = New Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New Size(130, 21)
        Me.Label35.TabIndex = 63
        Me.Label35.Text = "Α.Μ. Δ.ΥΠ.Α.:"
        Me.Label35.TextAlign = ContentAlignment.MiddleRight
        '
        'UserAMOAEDTextBox
        '
        Me.UserAMOAEDTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserAMOAEDTextBox.Location = New Point(145, 129)
        Me.UserAMOAEDTextBox.Margin = New Padding(4)
        Me.UserAMOAEDTextBox.Name = "UserAMOAEDTextBox"
        Me.UserAMOAEDTextBox.Size = New Size(156, 22)
        Me.UserAMOAEDTextBox.TabIndex = 2
        '
        'Label60
        '
        Me.Label60.Location = New Point(7, 164)
        Me.Label60.Margin = New Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New Size(130, 21)
        Me.Label60.TabIndex = 54
        Me.Label60.Text = "Α.Μ. Ο.Γ.Α.:"
        Me.Label60.TextAlign = ContentAlignment.MiddleRight
        '
        'UserAMOGATextBox
        '
        Me.UserAMOGATextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserAMOGATextBox.Location = New Point(145, 164)
        Me.UserAMOGATextBox.Margin = New Padding(4)
        Me.UserAMOGATextBox.Name = "UserAMOGATextBox"
        Me.UserAMOGATextBox.Size = New Size(156, 22)
        Me.UserAMOGATextBox.TabIndex = 3
        '
        'Label61
        '
        Me.Label61.Location = New Point(7, 199)
        Me.Label61.Margin = New Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New Size(130, 21)
        Me.Label61.TabIndex = 56
        Me.Label61.Text = "Α.Μ. ΔΙΑΣ:"
        Me.Label61.TextAlign = ContentAlignment.MiddleRight
        '
        'UserAMDIASTextBox
        '
        Me.UserAMDIASTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserAMDIASTextBox.Location = New Point(145, 199)
        Me.UserAMDIASTextBox.Margin = New Padding(4)
        Me.UserAMDIASTextBox.Name = "UserAMDIASTextBox"
        Me.UserAMDIASTextBox.Size = New Size(156, 22)
        Me.UserAMDIASTextBox.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label104)
        Me.GroupBox1.Controls.Add(Me.UserHmerominiaLiksisDateTimePicker)
        Me.GroupBox1.Controls.Add(Me.ClearIDExpirationDateButton)
        Me.GroupBox1.Controls.Add(Me.GetAMKAButton)
        Me.GroupBox1.Controls.Add(Me.CreateTempAFMButton)
        Me.GroupBox1.Controls.Add(Me.UserPersonalNumberTextBox)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.UserAFMTextBox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.UserEponimoTextBox)
        Me.GroupBox1.Controls.Add(Me.Help_AFMPictureBox)
        Me.GroupBox1.Controls.Add(Me.UserOnomaTextBox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.UserEponimoPateraTextBox)
        Me.GroupBox1.Controls.Add(Me.UserOnomaPateraTextBox)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.UserEponimoMiterasTextBox)
        Me.GroupBox1.Controls.Add(Me.UserOnomaMiterasTextBox)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.UserToposGennisisTextBox)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.UserHmerominiaGennisisDateTimePicker)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.UserADTTextBox)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.UserEkdousaArxiTextBox)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.UserHmerominiaEkdosisDateTimePicker)
        Me.GroupBox1.Controls.Add(Me.ClearIDDateButton)
        Me.GroupBox1.Controls.Add(Me.UserEidosTautotitasComboBox)
        Me.GroupBox1.Controls.Add(Me.ClearBirthDateButton)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.UserDOYTextBox)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.UserAMKATextBox)
        Me.GroupBox1.Location = New Point(14, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New Size(741, 363)
        Me.GroupBox1.TabIndex = 80
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Βασικά στοιχεία"
        '
        'Label104
        '
        Me.Label104.Location = New Point(371, 238)
        Me.Label104.Margin = New Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New Size(148, 21)
        Me.Label104.TabIndex = 82
        Me.Label104.Text = "Ημερ/νία λήξης:"
        Me.Label104.TextAlign = ContentAlignment.MiddleRight
        '
        'UserHmerominiaLiksisDateTimePicker
        '
        Me.UserHmerominiaLiksisDateTimePicker.Format = DateTimePickerFormat.Custom
        Me.UserHmerominiaLiksisDateTimePicker.Location = New Point(527, 238)
        Me.UserHmerominiaLiksisDateTimePicker.Margin = New Padding(4)
        Me.UserHmerominiaLiksisDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserHmerominiaLiksisDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserHmerominiaLiksisDateTimePicker.Name = "UserHmerominiaLiksisDateTimePicker"
        Me.UserHmerominiaLiksisDateTimePicker.Size = New Size(161, 22)
        Me.UserHmerominiaLiksisDateTimePicker.TabIndex = 81
        '
        'ClearIDExpirationDateButton
        '
        Me.ClearIDExpirationDateButton.Image = CType(resources.GetObject("ClearIDExpirationDateButton.Image"), Image)
        Me.ClearIDExpirationDateButton.Location = New Point(699, 238)
        Me.ClearIDExpirationDateButton.Margin = New Padding(4)
        Me.ClearIDExpirationDateButton.Name = "ClearIDExpirationDateButton"
        Me.ClearIDExpirationDateButton.Size = New Size(27, 25)
        Me.ClearIDExpirationDateButton.TabIndex = 83
        Me.ClearIDExpirationDateButton.UseVisualStyleBackColor = True
        '
        'GetAMKAButton
        '
        Me.GetAMKAButton.Image = My.Resources.Resources.amka32
        Me.GetAMKAButton.Location = New Point(696, 303)
        Me.GetAMKAButton.Name = "GetAMKAButton"
        Me.GetAMKAButton.Size = New Size(32, 32)
        Me.GetAMKAButton.TabIndex = 80
        Me.HelpToolTip.SetToolTip(Me.GetAMKAButton, "Άντληση ΑΜΚΑ")
        Me.GetAMKAButton.UseVisualStyleBackColor = True
        '
        'CreateTempAFMButton
        '
        Me.CreateTempAFMButton.Image = My.Resources.Resources.add16
        Me.CreateTempAFMButton.Location = New Point(252, 26)
        Me.CreateTempAFMButton.Margin = New Padding(4)
        Me.CreateTempAFMButton.Name = "CreateTempAFMButton"
        Me.CreateTempAFMButton.Size = New Size(27, 25)
        Me.CreateTempAFMButton.TabIndex = 79
        Me.HelpToolTip.SetToolTip(Me.CreateTempAFMButton, "Δημιουργία προσωρινού πεδίου")
        Me.CreateTempAFMButton.UseVisualStyleBackColor = True
        '
        'UserPersonalNumberTextBox
        '
        Me.UserPersonalNumberTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserPersonalNumberTextBox.Location = New Point(527, 28)
        Me.UserPersonalNumberTextBox.Margin = New Padding(4)
        Me.UserPersonalNumberTextBox.MaxLength = 12
        Me.UserPersonalNumberTextBox.Name = "UserPersonalNumberTextBox"
        Me.UserPersonalNumberTextBox.Size = New Size(106, 22)
        Me.UserPersonalNumberTextBox.TabIndex = 77
        '
        'Label75
        '
        Me.Label75.Location = New Point(371, 28)
        Me.Label75.Margin = New Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New Size(148, 21)
        Me.Label75.TabIndex = 78
        Me.Label75.Text = "Πρ. Αριθμός:"
        Me.Label75.TextAlign = ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New Point(7, 28)
        Me.Label1.Margin = New Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New Size(148, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ΑΦΜ:"
        Me.Label1.TextAlign = ContentAlignment.MiddleRight
        '
        'UserAFMTextBox
        '
        Me.UserAFMTextBox.Location = New Point(163, 28)
        Me.UserAFMTextBox.Margin = New Padding(4)
        Me.UserAFMTextBox.MaxLength = 9
        Me.UserAFMTextBox.Name = "UserAFMTextBox"
        Me.UserAFMTextBox.Size = New Size(81, 22)
        Me.UserAFMTextBox.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New Font("Microsoft Sans Serif", 7.8!, FontStyle.Bold, GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.Location = New Point(7, 63)
        Me.Label2.Margin = New Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New Size(148, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Επώνυμο:"
        Me.Label2.TextAlign = ContentAlignment.MiddleRight
        '
        'UserEponimoTextBox
        '
        Me.UserEponimoTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserEponimoTextBox.Location = New Point(163, 63)
        Me.UserEponimoTextBox.Margin = New Padding(4)
        Me.UserEponimoTextBox.Name = "UserEponimoTextBox"
        Me.UserEponimoTextBox.Size = New Size(199, 22)
        Me.UserEponimoTextBox.TabIndex = 1
        '
        'Help_AFMPictureBox
        '
        Me.Help_AFMPictureBox.Image = My.Resources.Resources.help32
        Me.Help_AFMPictureBox.Location = New Point(286, 26)
        Me.Help_AFMPictureBox.Name = "Help_AFMPictureBox"
        Me.Help_AFMPictureBox.Size = New Size(22, 22)
        Me.Help_AFMPictureBox.SizeMode = PictureBoxSizeMode.Zoom
        Me.Help_AFMPictureBox.TabIndex = 76
        Me.Help_AFMPictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_AFMPictureBox, resources.GetString("Help_AFMPictureBox.ToolTip"))
        '
        'UserOnomaTextBox
        '
        Me.UserOnomaTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserOnomaTextBox.Location = New Point(527, 63)
        Me.UserOnomaTextBox.Margin = New Padding(4)
        Me.UserOnomaTextBox.Name = "UserOnomaTextBox"
        Me.UserOnomaTextBox.Size = New Size(199, 22)
        Me.UserOnomaTextBox.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New Point(371, 63)
        Me.Label3.Margin = New Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New Size(148, 21)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Όνομα:"
        Me.Label3.TextAlign = ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New Point(7, 98)
        Me.Label5.Margin = New Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New Size(148, 21)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Επώνυμο πατέρα:"
        Me.Label5.TextAlign = ContentAlignment.MiddleRight
        '
        'UserEponimoPateraTextBox
        '
        Me.UserEponimoPateraTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserEponimoPateraTextBox.Location = New Point(163, 98)
        Me.UserEponimoPateraTextBox.Margin = New Padding(4)
        Me.UserEponimoPateraTextBox.Name = "UserEponimoPateraTextBox"
        Me.UserEponimoPateraTextBox.Size = New Size(199, 22)
        Me.UserEponimoPateraTextBox.TabIndex = 3
        '
        'UserOnomaPateraTextBox
        '
        Me.UserOnomaPateraTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserOnomaPateraTextBox.Location = New Point(527, 98)
        Me.UserOnomaPateraTextBox.Margin = New Padding(4)
        Me.UserOnomaPateraTextBox.Name = "UserOnomaPateraTextBox"
        Me.UserOnomaPateraTextBox.Size = New Size(199, 22)
        Me.UserOnomaPateraTextBox.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New Point(371, 98)
        Me.Label4.Margin = New Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New Size(148, 21)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Όνομα πατέρα:"
        Me.Label4.TextAlign = ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New Point(7, 133)
        Me.Label7.Margin = New Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New Size(148, 21)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Επώνυμο μητέρας:"
        Me.Label7.TextAlign = ContentAlignment.MiddleRight
        '
        'UserEponimoMiterasTextBox
        '
        Me.UserEponimoMiterasTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserEponimoMiterasTextBox.Location = New Point(163, 133)
        Me.UserEponimoMiterasTextBox.Margin = New Padding(4)
        Me.UserEponimoMiterasTextBox.Name = "UserEponimoMiterasTextBox"
        Me.UserEponimoMiterasTextBox.Size = New Size(199, 22)
        Me.UserEponimoMiterasTextBox.TabIndex = 5
        '
        'UserOnomaMiterasTextBox
        '
        Me.UserOnomaMiterasTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserOnomaMiterasTextBox.Location = New Point(527, 133)
        Me.UserOnomaMiterasTextBox.Margin = New Padding(4)
        Me.UserOnomaMiterasTextBox.Name = "UserOnomaMiterasTextBox"
        Me.UserOnomaMiterasTextBox.Size = New Size(199, 22)
        Me.UserOnomaMiterasTextBox.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Location = New Point(371, 133)
        Me.Label6.Margin = New Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New Size(148, 21)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Όνομα μητέρας:"
        Me.Label6.TextAlign = ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New Point(9, 168)
        Me.Label9.Margin = New Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New Size(148, 21)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Ημερ/νία γέννησης:"
        Me.Label9.TextAlign = ContentAlignment.MiddleRight
        '
        'UserToposGennisisTextBox
        '
        Me.UserToposGennisisTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserToposGennisisTextBox.Location = New Point(527, 168)
        Me.UserToposGennisisTextBox.Margin = New Padding(4)
        Me.UserToposGennisisTextBox.Name = "UserToposGennisisTextBox"
        Me.UserToposGennisisTextBox.Size = New Size(199, 22)
        Me.UserToposGennisisTextBox.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.Location = New Point(371, 168)
        Me.Label8.Margin = New Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New Size(148, 21)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Τόπος γέννησης:"
        Me.Label8.TextAlign = ContentAlignment.MiddleRight
        '
        'UserHmerominiaGennisisDateTimePicker
        '
        Me.UserHmerominiaGennisisDateTimePicker.Format = DateTimePickerFormat.Custom
        Me.UserHmerominiaGennisisDateTimePicker.Location = New Point(163, 168)
        Me.UserHmerominiaGennisisDateTimePicker.Margin = New Padding(4)
        Me.UserHmerominiaGennisisDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserHmerominiaGennisisDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserHmerominiaGennisisDateTimePicker.Name = "UserHmerominiaGennisisDateTimePicker"
        Me.UserHmerominiaGennisisDateTimePicker.Size = New Size(161, 22)
        Me.UserHmerominiaGennisisDateTimePicker.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.Location = New Point(6, 203)
        Me.Label11.Margin = New Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New Size(148, 21)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Είδος Ταυτότητας:"
        Me.Label11.TextAlign = ContentAlignment.MiddleRight
        '
        'UserADTTextBox
        '
        Me.UserADTTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserADTTextBox.Location = New Point(527, 203)
        Me.UserADTTextBox.Margin = New Padding(4)
        Me.UserADTTextBox.Name = "UserADTTextBox"
        Me.UserADTTextBox.Size = New Size(199, 22)
        Me.UserADTTextBox.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Location = New Point(371, 203)
        Me.Label10.Margin = New Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New Size(148, 21)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Α.Δ.Τ.:"
        Me.Label10.TextAlign = ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New Point(7, 238)
        Me.Label13.Margin = New Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New Size(148, 21)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Ημερ/νία έκδοσης:"
        Me.Label13.TextAlign = ContentAlignment.MiddleRight
        '
        'UserEkdousaArxiTextBox
        '
        Me.UserEkdousaArxiTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserEkdousaArxiTextBox.Location = New Point(157, 273)
        Me.UserEkdousaArxiTextBox.Margin = New Padding(4)
        Me.UserEkdousaArxiTextBox.Name = "UserEkdousaArxiTextBox"
        Me.UserEkdousaArxiTextBox.Size = New Size(199, 22)
        Me.UserEkdousaArxiTextBox.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.Location = New Point(1, 273)
        Me.Label12.Margin = New Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New Size(148, 21)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Εκδούσα αρχή:"
        Me.Label12.TextAlign = ContentAlignment.MiddleRight
        '
        'UserHmerominiaEkdosisDateTimePicker
        '
        Me.UserHmerominiaEkdosisDateTimePicker.Format = DateTimePickerFormat.Custom
        Me.UserHmerominiaEkdosisDateTimePicker.Location = New Point(163, 238)
        Me.UserHmerominiaEkdosisDateTimePicker.Margin = New Padding(4)
        Me.UserHmerominiaEkdosisDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserHmerominiaEkdosisDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserHmerominiaEkdosisDateTimePicker.Name = "UserHmerominiaEkdosisDateTimePicker"
        Me.UserHmerominiaEkdosisDateTimePicker.Size = New Size(161, 22)
        Me.UserHmerominiaEkdosisDateTimePicker.TabIndex = 11
        '
        'ClearIDDateButton
        '
        Me.ClearIDDateButton.Image = CType(resources.GetObject("ClearIDDateButton.Image"), Image)
        Me.ClearIDDateButton.Location = New Point(334, 238)
        Me.ClearIDDateButton.Margin = New Padding(4)
        Me.ClearIDDateButton.Name = "ClearIDDateButton"
        Me.ClearIDDateButton.Size = New Size(27, 25)
        Me.ClearIDDateButton.TabIndex = 53
        Me.ClearIDDateButton.UseVisualStyleBackColor = True
        '
        'UserEidosTautotitasComboBox
        '
        Me.UserEidosTautotitasComboBox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.UserEidosTautotitasComboBox.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.UserEidosTautotitasComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        Me.UserEidosTautotitasComboBox.FormattingEnabled = True
        Me.UserEidosTautotitasComboBox.Location = New Point(163, 203)
        Me.UserEidosTautotitasComboBox.Margin = New Padding(4)
        Me.UserEidosTautotitasComboBox.Name = "UserEidosTautotitasComboBox"
        Me.UserEidosTautotitasComboBox.Size = New Size(199, 24)
        Me.UserEidosTautotitasComboBox.TabIndex = 9
        '
        'ClearBirthDateButton
        '
        Me.ClearBirthDateButton.Image = CType(resources.GetObject("ClearBirthDateButton.Image"), Image)
        Me.ClearBirthDateButton.Location = New Point(334, 168)
        Me.ClearBirthDateButton.Margin = New Padding(4)
        Me.ClearBirthDateButton.Name = "ClearBirthDateButton"
        Me.ClearBirthDateButton.Size = New Size(27, 25)
        Me.ClearBirthDateButton.TabIndex = 52
        Me.ClearBirthDateButton.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.Location = New Point(1, 308)
        Me.Label53.Margin = New Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New Size(148, 21)
        Me.Label53.TabIndex = 38
        Me.Label53.Text = "Αρμόδια Δ.Ο.Υ.:"
        Me.Label53.TextAlign = ContentAlignment.MiddleRight
        '
        'UserDOYTextBox
        '
        Me.UserDOYTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserDOYTextBox.Location = New Point(157, 308)
        Me.UserDOYTextBox.Margin = New Padding(4)
        Me.UserDOYTextBox.Name = "UserDOYTextBox"
        Me.UserDOYTextBox.Size = New Size(199, 22)
        Me.UserDOYTextBox.TabIndex = 13
        '
        'Label58
        '
        Me.Label58.Location = New Point(373, 308)
        Me.Label58.Margin = New Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New Size(148, 21)
        Me.Label58.TabIndex = 46
        Me.Label58.Text = "A.M.K.A.:"
        Me.Label58.TextAlign = ContentAlignment.MiddleRight
        '
        'UserAMKATextBox
        '
        Me.UserAMKATextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserAMKATextBox.Location = New Point(529, 308)
        Me.UserAMKATextBox.Margin = New Padding(4)
        Me.UserAMKATextBox.MaxLength = 11
        Me.UserAMKATextBox.Name = "UserAMKATextBox"
        Me.UserAMKATextBox.Size = New Size(160, 22)
        Me.UserAMKATextBox.TabIndex = 14
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UserBasicHomeDetailsGroupBox)
        Me.TabPage2.Controls.Add(Me.UserForeignerGroupBox)
        Me.TabPage2.Controls.Add(Me.UserRentalInfoGroupBox)
        Me.TabPage2.Controls.Add(Me.UserMineInfoGroupBox)
        Me.TabPage2.Controls.Add(Me.UserIsRentalCheckBox)
        Me.TabPage2.Controls.Add(Me.UserIsMineCheckBox)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaEksoterikoCheckBox)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New Point(4, 39)
        Me.TabPage2.Margin = New Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New Padding(4)
        Me.TabPage2.Size = New Size(1095, 583)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.ToolTipText = "Κατοικία"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UserBasicHomeDetailsGroupBox
        '
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserHomeIsSoulmateCheckBox)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.ToolStrip6)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserKatoikiaStatheroCopyMobileButton)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Label23)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Help_EletricityNumberPictureBox)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserKatoikiaOdosTextBox)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserKatoikiaArithmosTextBox)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Label22)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Label17)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserHomeSizeNumericUpDown)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserKatoikiaPerioxiTextBox)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Label42)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserKatoikiaTKTextBox)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserElectricityNumberTextBox)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Label15)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Label43)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Label19)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserKatoikiaPoliTextBox)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.Label18)
        Me.UserBasicHomeDetailsGroupBox.Controls.Add(Me.UserKatoikiaStatheroTextBox)
        Me.UserBasicHomeDetailsGroupBox.Location = New Point(4, 4)
        Me.UserBasicHomeDetailsGroupBox.Name = "UserBasicHomeDetailsGroupBox"
        Me.UserBasicHomeDetailsGroupBox.Size = New Size(741, 198)
        Me.UserBasicHomeDetailsGroupBox.TabIndex = 74
        Me.UserBasicHomeDetailsGroupBox.TabStop = False
        Me.UserBasicHomeDetailsGroupBox.Text = "Βασικά στοιχεία κατοικίας"
        '
        'UserHomeIsSoulmateCheckBox
        '
        Me.UserHomeIsSoulmateCheckBox.AutoSize = True
        Me.UserHomeIsSoulmateCheckBox.Location = New Point(644, 165)
        Me.UserHomeIsSoulmateCheckBox.Name = "UserHomeIsSoulmateCheckBox"
        Me.UserHomeIsSoulmateCheckBox.Size = New Size(82, 20)
        Me.UserHomeIsSoulmateCheckBox.TabIndex = 74
        Me.UserHomeIsSoulmateCheckBox.Text = "Συζύγου"
        Me.HelpToolTip.SetToolTip(Me.UserHomeIsSoulmateCheckBox, "Επιλέξτε αν η οικία είναι ιδιοκτησίας ή ενοικιασμένη από τον/την σύζυγο.")
        Me.UserHomeIsSoulmateCheckBox.UseVisualStyleBackColor = True
        '
        'ToolStrip6
        '
        Me.ToolStrip6.ImageScalingSize = New Size(20, 20)
        Me.ToolStrip6.Items.AddRange(New ToolStripItem() {Me.InsertHomeDetailsSoulmateToolStripButton, Me.InsertHomeDetailsToolStripButton, Me.ClearKatoikiaInfoToolStripButton})
        Me.ToolStrip6.Location = New Point(3, 18)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New Size(735, 27)
        Me.ToolStrip6.TabIndex = 70
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'InsertHomeDetailsSoulmateToolStripButton
        '
        Me.InsertHomeDetailsSoulmateToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.InsertHomeDetailsSoulmateToolStripButton.Image = My.Resources.Resources.man_woman32
        Me.InsertHomeDetailsSoulmateToolStripButton.ImageTransparentColor = Color.Magenta
        Me.InsertHomeDetailsSoulmateToolStripButton.Name = "InsertHomeDetailsSoulmateToolStripButton"
        Me.InsertHomeDetailsSoulmateToolStripButton.Size = New Size(29, 24)
        Me.InsertHomeDetailsSoulmateToolStripButton.Text = "ToolStripButton3"
        Me.InsertHomeDetailsSoulmateToolStripButton.ToolTipText = "Εισαγωγή από σύζυγο"
        '
        'InsertHomeDetailsToolStripButton
        '
        Me.InsertHomeDetailsToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.InsertHomeDetailsToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.InsertHomeDetailsToolStripButton.ImageTransparentColor = Color.Magenta
        Me.InsertHomeDetailsToolStripButton.Name = "InsertHomeDetailsToolStripButton"
        Me.InsertHomeDetailsToolStripButton.Size = New Size(29, 24)
        Me.InsertHomeDetailsToolStripButton.Text = "ToolStripButton1"
        Me.InsertHomeDetailsToolStripButton.ToolTipText = "Εισαγωγή από άλλο χρήστη"
        '
        'ClearKatoikiaInfoToolStripButton
        '
        Me.ClearKatoikiaInfoToolStripButton.Alignment = ToolStripItemAlignment.Right
        Me.ClearKatoikiaInfoToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.ClearKatoikiaInfoToolStripButton.Image = My.Resources.Resources.clear16
        Me.ClearKatoikiaInfoToolStripButton.ImageTransparentColor = Color.Magenta
        Me.ClearKatoikiaInfoToolStripButton.Name = "ClearKatoikiaInfoToolStripButton"
        Me.ClearKatoikiaInfoToolStripButton.Size = New Size(29, 24)
        Me.ClearKatoikiaInfoToolStripButton.Text = "ToolStripButton1"
        Me.ClearKatoikiaInfoToolStripButton.ToolTipText = "Καθαρισμός πεδίων κατοικίας"
        '
        'UserKatoikiaStatheroCopyMobileButton
        '
        Me.UserKatoikiaStatheroCopyMobileButton.Image = My.Resources.Resources.copy16
        Me.UserKatoikiaStatheroCopyMobileButton.Location = New Point(699, 128)
        Me.UserKatoikiaStatheroCopyMobileButton.Margin = New Padding(4)
        Me.UserKatoikiaStatheroCopyMobileButton.Name = "UserKatoikiaStatheroCopyMobileButton"
        Me.UserKatoikiaStatheroCopyMobileButton.Size = New Size(27, 25)
        Me.UserKatoikiaStatheroCopyMobileButton.TabIndex = 73
        Me.HelpToolTip.SetToolTip(Me.UserKatoikiaStatheroCopyMobileButton, "Αντιγραφή τηλεφώνοιυ από κινητό")
        Me.UserKatoikiaStatheroCopyMobileButton.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Location = New Point(7, 58)
        Me.Label23.Margin = New Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New Size(148, 21)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "Οδός:"
        Me.Label23.TextAlign = ContentAlignment.MiddleRight
        '
        'Help_EletricityNumberPictureBox
        '
        Me.Help_EletricityNumberPictureBox.Image = My.Resources.Resources.help32
        Me.Help_EletricityNumberPictureBox.Location = New Point(337, 163)
        Me.Help_EletricityNumberPictureBox.Name = "Help_EletricityNumberPictureBox"
        Me.Help_EletricityNumberPictureBox.Size = New Size(22, 22)
        Me.Help_EletricityNumberPictureBox.SizeMode = PictureBoxSizeMode.Zoom
        Me.Help_EletricityNumberPictureBox.TabIndex = 71
        Me.Help_EletricityNumberPictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_EletricityNumberPictureBox, "Γράψτε ολόκληρο τον αριθμό παροχής (12 ψηφία) χωρίς κενά ή παύλα.  Αν γνωρίζετε μέρος του (πχ τα πρώτα 9 ψηφία), γράψτε αυτό.")
        '
        'UserKatoikiaOdosTextBox
        '
        Me.UserKatoikiaOdosTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserKatoikiaOdosTextBox.Location = New Point(163, 58)
        Me.UserKatoikiaOdosTextBox.Margin = New Padding(4)
        Me.UserKatoikiaOdosTextBox.Name = "UserKatoikiaOdosTextBox"
        Me.UserKatoikiaOdosTextBox.Size = New Size(199, 22)
        Me.UserKatoikiaOdosTextBox.TabIndex = 0
        '
        'UserKatoikiaArithmosTextBox
        '
        Me.UserKatoikiaArithmosTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserKatoikiaArithmosTextBox.Location = New Point(527, 58)
        Me.UserKatoikiaArithmosTextBox.Margin = New Padding(4)
        Me.UserKatoikiaArithmosTextBox.Name = "UserKatoikiaArithmosTextBox"
        Me.UserKatoikiaArithmosTextBox.Size = New Size(199, 22)
        Me.UserKatoikiaArithmosTextBox.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.Location = New Point(371, 58)
        Me.Label22.Margin = New Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New Size(148, 21)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "Αριθμός:"
        Me.Label22.TextAlign = ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New Point(7, 93)
        Me.Label17.Margin = New Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New Size(148, 21)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Περιοχή:"
        Me.Label17.TextAlign = ContentAlignment.MiddleRight
        '
        'UserHomeSizeNumericUpDown
        '
        Me.UserHomeSizeNumericUpDown.DecimalPlaces = 2
        Me.UserHomeSizeNumericUpDown.Location = New Point(526, 163)
        Me.UserHomeSizeNumericUpDown.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.UserHomeSizeNumericUpDown.Name = "UserHomeSizeNumericUpDown"
        Me.UserHomeSizeNumericUpDown.Size = New Size(71, 22)
        Me.UserHomeSizeNumericUpDown.TabIndex = 7
        '
        'UserKatoikiaPerioxiTextBox
        '
        Me.UserKatoikiaPerioxiTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserKatoikiaPerioxiTextBox.Location = New Point(163, 93)
        Me.UserKatoikiaPerioxiTextBox.Margin = New Padding(4)
        Me.UserKatoikiaPerioxiTextBox.Name = "UserKatoikiaPerioxiTextBox"
        Me.UserKatoikiaPerioxiTextBox.Size = New Size(199, 22)
        Me.UserKatoikiaPerioxiTextBox.TabIndex = 2
        '
        'Label42
        '
        Me.Label42.Location = New Point(371, 163)
        Me.Label42.Margin = New Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New Size(148, 21)
        Me.Label42.TabIndex = 37
        Me.Label42.Text = "Εμβαδόν οικίας:"
        Me.Label42.TextAlign = ContentAlignment.MiddleRight
        '
        'UserKatoikiaTKTextBox
        '
        Me.UserKatoikiaTKTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserKatoikiaTKTextBox.Location = New Point(527, 93)
        Me.UserKatoikiaTKTextBox.Margin = New Padding(4)
        Me.UserKatoikiaTKTextBox.MaxLength = 5
        Me.UserKatoikiaTKTextBox.Name = "UserKatoikiaTKTextBox"
        Me.UserKatoikiaTKTextBox.Size = New Size(199, 22)
        Me.UserKatoikiaTKTextBox.TabIndex = 3
        '
        'UserElectricityNumberTextBox
        '
        Me.UserElectricityNumberTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserElectricityNumberTextBox.Location = New Point(163, 163)
        Me.UserElectricityNumberTextBox.Margin = New Padding(4)
        Me.UserElectricityNumberTextBox.MaxLength = 12
        Me.UserElectricityNumberTextBox.Name = "UserElectricityNumberTextBox"
        Me.UserElectricityNumberTextBox.Size = New Size(167, 22)
        Me.UserElectricityNumberTextBox.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.Location = New Point(371, 93)
        Me.Label15.Margin = New Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New Size(148, 21)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "ΤΚ:"
        Me.Label15.TextAlign = ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.Location = New Point(7, 163)
        Me.Label43.Margin = New Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New Size(148, 21)
        Me.Label43.TabIndex = 35
        Me.Label43.Text = "Αρ. παροχής ΔΕΗ:"
        Me.Label43.TextAlign = ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New Point(7, 128)
        Me.Label19.Margin = New Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New Size(148, 21)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Πόλη:"
        Me.Label19.TextAlign = ContentAlignment.MiddleRight
        '
        'UserKatoikiaPoliTextBox
        '
        Me.UserKatoikiaPoliTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserKatoikiaPoliTextBox.Location = New Point(163, 128)
        Me.UserKatoikiaPoliTextBox.Margin = New Padding(4)
        Me.UserKatoikiaPoliTextBox.Name = "UserKatoikiaPoliTextBox"
        Me.UserKatoikiaPoliTextBox.Size = New Size(199, 22)
        Me.UserKatoikiaPoliTextBox.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.Location = New Point(371, 128)
        Me.Label18.Margin = New Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New Size(148, 21)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Σταθερό τηλ.:"
        Me.Label18.TextAlign = ContentAlignment.MiddleRight
        '
        'UserKatoikiaStatheroTextBox
        '
        Me.UserKatoikiaStatheroTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserKatoikiaStatheroTextBox.Location = New Point(527, 128)
        Me.UserKatoikiaStatheroTextBox.Margin = New Padding(4)
        Me.UserKatoikiaStatheroTextBox.MaxLength = 10
        Me.UserKatoikiaStatheroTextBox.Name = "UserKatoikiaStatheroTextBox"
        Me.UserKatoikiaStatheroTextBox.Size = New Size(164, 22)
        Me.UserKatoikiaStatheroTextBox.TabIndex = 5
        '
        'UserForeignerGroupBox
        '
        Me.UserForeignerGroupBox.Controls.Add(Me.Label74)
        Me.UserForeignerGroupBox.Controls.Add(Me.UserKatoikiaEksoterikoAFMTextBox)
        Me.UserForeignerGroupBox.Controls.Add(Me.Label20)
        Me.UserForeignerGroupBox.Controls.Add(Me.Label21)
        Me.UserForeignerGroupBox.Controls.Add(Me.UserKatoikiaEksoterikoPoliTextBox)
        Me.UserForeignerGroupBox.Controls.Add(Me.UserKatoikiaEksoterikoXoraTextBox)
        Me.UserForeignerGroupBox.Location = New Point(4, 239)
        Me.UserForeignerGroupBox.Name = "UserForeignerGroupBox"
        Me.UserForeignerGroupBox.Size = New Size(738, 191)
        Me.UserForeignerGroupBox.TabIndex = 72
        Me.UserForeignerGroupBox.TabStop = False
        Me.UserForeignerGroupBox.Text = "Στοιχεία στο εξωτερικό"
        '
        'Label74
        '
        Me.Label74.Location = New Point(7, 34)
        Me.Label74.Margin = New Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New Size(117, 21)
        Me.Label74.TabIndex = 35
        Me.Label74.Text = "ΑΦΜ:"
        Me.Label74.TextAlign = ContentAlignment.MiddleRight
        '
        'UserKatoikiaEksoterikoAFMTextBox
        '
        Me.UserKatoikiaEksoterikoAFMTextBox.Location = New Point(132, 34)
        Me.UserKatoikiaEksoterikoAFMTextBox.Margin = New Padding(4)
        Me.UserKatoikiaEksoterikoAFMTextBox.Name = "UserKatoikiaEksoterikoAFMTextBox"
        Me.UserKatoikiaEksoterikoAFMTextBox.Size = New Size(182, 22)
        Me.UserKatoikiaEksoterikoAFMTextBox.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Location = New Point(402, 73)
        Me.Label20.Margin = New Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New Size(117, 21)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Χώρα:"
        Me.Label20.TextAlign = ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New Point(7, 73)
        Me.Label21.Margin = New Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New Size(117, 21)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Διεύθυνση:"
        Me.Label21.TextAlign = ContentAlignment.MiddleRight
        '
        'UserKatoikiaEksoterikoPoliTextBox
        '
        Me.UserKatoikiaEksoterikoPoliTextBox.Location = New Point(132, 73)
        Me.UserKatoikiaEksoterikoPoliTextBox.Margin = New Padding(4)
        Me.UserKatoikiaEksoterikoPoliTextBox.Name = "UserKatoikiaEksoterikoPoliTextBox"
        Me.UserKatoikiaEksoterikoPoliTextBox.Size = New Size(182, 22)
        Me.UserKatoikiaEksoterikoPoliTextBox.TabIndex = 1
        '
        'UserKatoikiaEksoterikoXoraTextBox
        '
        Me.UserKatoikiaEksoterikoXoraTextBox.Location = New Point(526, 73)
        Me.UserKatoikiaEksoterikoXoraTextBox.Margin = New Padding(4)
        Me.UserKatoikiaEksoterikoXoraTextBox.Name = "UserKatoikiaEksoterikoXoraTextBox"
        Me.UserKatoikiaEksoterikoXoraTextBox.Size = New Size(200, 22)
        Me.UserKatoikiaEksoterikoXoraTextBox.TabIndex = 2
        '
        'UserRentalInfoGroupBox
        '
        Me.UserRentalInfoGroupBox.Controls.Add(Me.RentalInfoToolStrip)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.Help_OwnerAFMPictureBox)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.UserRentalInfo_NoRentCheckBox)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.Label73)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.UserRentalInfo_OwnerAFMTextBox)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.Label72)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.ClearRentalContractExpireDateButton)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.UserRentalInfo_ContractExpireDateDateTimePicker)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.Label46)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.UserRentalInfo_ContractNumberTextBox)
        Me.UserRentalInfoGroupBox.Controls.Add(Me.Label45)
        Me.UserRentalInfoGroupBox.Location = New Point(755, 237)
        Me.UserRentalInfoGroupBox.Name = "UserRentalInfoGroupBox"
        Me.UserRentalInfoGroupBox.Size = New Size(311, 193)
        Me.UserRentalInfoGroupBox.TabIndex = 70
        Me.UserRentalInfoGroupBox.TabStop = False
        Me.UserRentalInfoGroupBox.Text = "Πληροφορίες ενοικίασης"
        '
        'RentalInfoToolStrip
        '
        Me.RentalInfoToolStrip.ImageScalingSize = New Size(20, 20)
        Me.RentalInfoToolStrip.Items.AddRange(New ToolStripItem() {Me.RentalGetFromAADEToolStripButton, Me.ToolStripSeparator6, Me.RentalInfoGotoMisthotiriaToolStripButton, Me.RentalGetFromTextToolStripButton, Me.RentalClearToolStripButton})
        Me.RentalInfoToolStrip.Location = New Point(3, 18)
        Me.RentalInfoToolStrip.Name = "RentalInfoToolStrip"
        Me.RentalInfoToolStrip.Size = New Size(305, 27)
        Me.RentalInfoToolStrip.TabIndex = 73
        Me.RentalInfoToolStrip.Text = "ToolStrip2"
        '
        'RentalGetFromAADEToolStripButton
        '
        Me.RentalGetFromAADEToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.RentalGetFromAADEToolStripButton.Image = My.Resources.Resources.logos_aade
        Me.RentalGetFromAADEToolStripButton.ImageTransparentColor = Color.Magenta
        Me.RentalGetFromAADEToolStripButton.Name = "RentalGetFromAADEToolStripButton"
        Me.RentalGetFromAADEToolStripButton.Size = New Size(29, 24)
        Me.RentalGetFromAADEToolStripButton.Text = "ToolStripButton1"
        Me.RentalGetFromAADEToolStripButton.ToolTipText = "Άντληση στοιχείων μισθωτηρίου από ΑΑΔΕ"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New Size(6, 27)
        '
        'RentalInfoGotoMisthotiriaToolStripButton
        '
        Me.RentalInfoGotoMisthotiriaToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.RentalInfoGotoMisthotiriaToolStripButton.Image = My.Resources.Resources.webservices32
        Me.RentalInfoGotoMisthotiriaToolStripButton.ImageTransparentColor = Color.Magenta
        Me.RentalInfoGotoMisthotiriaToolStripButton.Name = "RentalInfoGotoMisthotiriaToolStripButton"
        Me.RentalInfoGotoMisthotiriaToolStripButton.Size = New Size(29, 24)
        Me.RentalInfoGotoMisthotiriaToolStripButton.Text = "ToolStripButton1"
        Me.RentalInfoGotoMisthotiriaToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας Μισθωτηρίων συμβολαίων ΑΑΔΕ"
        '
        'RentalGetFromTextToolStripButton
        '
        Me.RentalGetFromTextToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.RentalGetFromTextToolStripButton.Image = My.Resources.Resources.autofill32
        Me.RentalGetFromTextToolStripButton.ImageTransparentColor = Color.Magenta
        Me.RentalGetFromTextToolStripButton.Name = "RentalGetFromTextToolStripButton"
        Me.RentalGetFromTextToolStripButton.Size = New Size(29, 24)
        Me.RentalGetFromTextToolStripButton.Text = "ToolStripButton1"
        Me.RentalGetFromTextToolStripButton.ToolTipText = "Εισαγωγή και επεξεργασία κειμένου"
        '
        'RentalClearToolStripButton
        '
        Me.RentalClearToolStripButton.Alignment = ToolStripItemAlignment.Right
        Me.RentalClearToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.RentalClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.RentalClearToolStripButton.ImageTransparentColor = Color.Magenta
        Me.RentalClearToolStripButton.Name = "RentalClearToolStripButton"
        Me.RentalClearToolStripButton.Size = New Size(29, 24)
        Me.RentalClearToolStripButton.Text = "ToolStripButton1"
        '
        'Help_OwnerAFMPictureBox
        '
        Me.Help_OwnerAFMPictureBox.Image = My.Resources.Resources.help32
        Me.Help_OwnerAFMPictureBox.Location = New Point(277, 125)
        Me.Help_OwnerAFMPictureBox.Name = "Help_OwnerAFMPictureBox"
        Me.Help_OwnerAFMPictureBox.Size = New Size(22, 22)
        Me.Help_OwnerAFMPictureBox.SizeMode = PictureBoxSizeMode.Zoom
        Me.Help_OwnerAFMPictureBox.TabIndex = 72
        Me.Help_OwnerAFMPictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_OwnerAFMPictureBox, "Συμπληρώστε τον ΑΦΜ του ιδιοκτήτη. Αν είναι περισσότεροι, συμπληρώστε τον πρώτο " &
        "ή αυτόν με το μεγαλύτερο ποσοστό ιδιοκτησίας.")
        '
        'UserRentalInfo_NoRentCheckBox
        '
        Me.UserRentalInfo_NoRentCheckBox.AutoSize = True
        Me.UserRentalInfo_NoRentCheckBox.Location = New Point(132, 160)
        Me.UserRentalInfo_NoRentCheckBox.Name = "UserRentalInfo_NoRentCheckBox"
        Me.UserRentalInfo_NoRentCheckBox.Size = New Size(18, 17)
        Me.UserRentalInfo_NoRentCheckBox.TabIndex = 3
        Me.UserRentalInfo_NoRentCheckBox.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.Location = New Point(7, 160)
        Me.Label73.Margin = New Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New Size(117, 21)
        Me.Label73.TabIndex = 42
        Me.Label73.Text = "Παραχώρηση:"
        Me.Label73.TextAlign = ContentAlignment.MiddleRight
        '
        'UserRentalInfo_OwnerAFMTextBox
        '
        Me.UserRentalInfo_OwnerAFMTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserRentalInfo_OwnerAFMTextBox.Location = New Point(133, 125)
        Me.UserRentalInfo_OwnerAFMTextBox.Margin = New Padding(4)
        Me.UserRentalInfo_OwnerAFMTextBox.MaxLength = 9
        Me.UserRentalInfo_OwnerAFMTextBox.Name = "UserRentalInfo_OwnerAFMTextBox"
        Me.UserRentalInfo_OwnerAFMTextBox.Size = New Size(136, 22)
        Me.UserRentalInfo_OwnerAFMTextBox.TabIndex = 2
        '
        'Label72
        '
        Me.Label72.Location = New Point(8, 125)
        Me.Label72.Margin = New Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New Size(117, 21)
        Me.Label72.TabIndex = 41
        Me.Label72.Text = "ΑΦΜ ιδιοκτήτη:"
        Me.Label72.TextAlign = ContentAlignment.MiddleRight
        '
        'ClearRentalContractExpireDateButton
        '
        Me.ClearRentalContractExpireDateButton.Image = CType(resources.GetObject("ClearRentalContractExpireDateButton.Image"), Image)
        Me.ClearRentalContractExpireDateButton.Location = New Point(277, 90)
        Me.ClearRentalContractExpireDateButton.Margin = New Padding(4)
        Me.ClearRentalContractExpireDateButton.Name = "ClearRentalContractExpireDateButton"
        Me.ClearRentalContractExpireDateButton.Size = New Size(27, 25)
        Me.ClearRentalContractExpireDateButton.TabIndex = 2
        Me.ClearRentalContractExpireDateButton.UseVisualStyleBackColor = True
        '
        'UserRentalInfo_ContractExpireDateDateTimePicker
        '
        Me.UserRentalInfo_ContractExpireDateDateTimePicker.Format = DateTimePickerFormat.Custom
        Me.UserRentalInfo_ContractExpireDateDateTimePicker.Location = New Point(132, 90)
        Me.UserRentalInfo_ContractExpireDateDateTimePicker.Margin = New Padding(4)
        Me.UserRentalInfo_ContractExpireDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserRentalInfo_ContractExpireDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserRentalInfo_ContractExpireDateDateTimePicker.Name = "UserRentalInfo_ContractExpireDateDateTimePicker"
        Me.UserRentalInfo_ContractExpireDateDateTimePicker.Size = New Size(137, 22)
        Me.UserRentalInfo_ContractExpireDateDateTimePicker.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.Location = New Point(8, 90)
        Me.Label46.Margin = New Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New Size(117, 21)
        Me.Label46.TabIndex = 39
        Me.Label46.Text = "Λήξη συμβολαίου:"
        Me.Label46.TextAlign = ContentAlignment.MiddleRight
        '
        'UserRentalInfo_ContractNumberTextBox
        '
        Me.UserRentalInfo_ContractNumberTextBox.CharacterCasing = CharacterCasing.Upper
        Me.UserRentalInfo_ContractNumberTextBox.Location = New Point(133, 55)
        Me.UserRentalInfo_ContractNumberTextBox.Margin = New Padding(4)
        Me.UserRentalInfo_ContractNumberTextBox.Name = "UserRentalInfo_ContractNumberTextBox"
        Me.UserRentalInfo_ContractNumberTextBox.Size = New Size(171, 22)
        Me.UserRentalInfo_ContractNumberTextBox.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.Location = New Point(8, 55)
        Me.Label45.Margin = New Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New Size(117, 21)
        Me.Label45.TabIndex = 37
        Me.Label45.Text = "Αρ. συμβολαίου:"
        Me.Label45.TextAlign = ContentAlignment.MiddleRight
        '
        'UserMineInfoGroupBox
        '
        Me.UserMineInfoGroupBox.Controls.Add(Me.ToolStrip9)
        Me.UserMineInfoGroupBox.Controls.Add(Me.UserMineInfo_KAEKTextBox)
        Me.UserMineInfoGroupBox.Controls.Add(Me.Label80)
        Me.UserMineInfoGroupBox.Controls.Add(Me.UserMineInfo_ATAKTextBox)
        Me.UserMineInfoGroupBox.Controls.Add(Me.Label44)
        Me.UserMineInfoGroupBox.Location = New Point(755, 51)
        Me.UserMineInfoGroupBox.Name = "UserMineInfoGroupBox"
        Me.UserMineInfoGroupBox.Size = New Size(311, 154)
    End Sub
End Class
