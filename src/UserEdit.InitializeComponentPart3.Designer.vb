Partial Class UserEdit
    Inherits System.Windows.Forms.Form

    'NOTE: Η ακόλουθη διαδικασία απαιτείται από το Windows Form Designer
    'Μπορεί να τροποποιηθεί με τη χρήση του Windows Form Designer.  
    'Μην την τροποποιήσετε με τον επεξεργαστή του κώδικα.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserEdit))
        Me.UserMineInfoGroupBox.TabIndex = 69
        Me.UserMineInfoGroupBox.TabStop = False
        Me.UserMineInfoGroupBox.Text = "Πληροφορίες ιδιοκτησίας"
        '
        'ToolStrip9
        '
        Me.ToolStrip9.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MineGetE9PropertiesToolStripButton, Me.MineClearToolStripButton})
        Me.ToolStrip9.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.Size = New System.Drawing.Size(305, 27)
        Me.ToolStrip9.TabIndex = 74
        Me.ToolStrip9.Text = "ToolStrip2"
        '
        'MineGetE9PropertiesToolStripButton
        '
        Me.MineGetE9PropertiesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MineGetE9PropertiesToolStripButton.Image = My.Resources.Resources.logos_aade
        Me.MineGetE9PropertiesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MineGetE9PropertiesToolStripButton.Name = "MineGetE9PropertiesToolStripButton"
        Me.MineGetE9PropertiesToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.MineGetE9PropertiesToolStripButton.Text = "ToolStripButton1"
        Me.MineGetE9PropertiesToolStripButton.ToolTipText = "Άντληση κύριας κατοικίας από Ε9"
        '
        'MineClearToolStripButton
        '
        Me.MineClearToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MineClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MineClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.MineClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MineClearToolStripButton.Name = "MineClearToolStripButton"
        Me.MineClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.MineClearToolStripButton.Text = "ToolStripButton1"
        '
        'UserMineInfo_KAEKTextBox
        '
        Me.UserMineInfo_KAEKTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserMineInfo_KAEKTextBox.Location = New System.Drawing.Point(133, 101)
        Me.UserMineInfo_KAEKTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserMineInfo_KAEKTextBox.MaxLength = 12
        Me.UserMineInfo_KAEKTextBox.Name = "UserMineInfo_KAEKTextBox"
        Me.UserMineInfo_KAEKTextBox.Size = New System.Drawing.Size(172, 22)
        Me.UserMineInfo_KAEKTextBox.TabIndex = 1
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(8, 101)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(117, 21)
        Me.Label80.TabIndex = 2
        Me.Label80.Text = "KAEK:"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserMineInfo_ATAKTextBox
        '
        Me.UserMineInfo_ATAKTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserMineInfo_ATAKTextBox.Location = New System.Drawing.Point(133, 63)
        Me.UserMineInfo_ATAKTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserMineInfo_ATAKTextBox.MaxLength = 12
        Me.UserMineInfo_ATAKTextBox.Name = "UserMineInfo_ATAKTextBox"
        Me.UserMineInfo_ATAKTextBox.Size = New System.Drawing.Size(172, 22)
        Me.UserMineInfo_ATAKTextBox.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(8, 63)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(117, 21)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "ΑΤΑΚ:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserIsRentalCheckBox
        '
        Me.UserIsRentalCheckBox.AutoSize = True
        Me.UserIsRentalCheckBox.Location = New System.Drawing.Point(755, 211)
        Me.UserIsRentalCheckBox.Name = "UserIsRentalCheckBox"
        Me.UserIsRentalCheckBox.Size = New System.Drawing.Size(118, 20)
        Me.UserIsRentalCheckBox.TabIndex = 2
        Me.UserIsRentalCheckBox.Text = "Ενοικιαζόμενο"
        Me.UserIsRentalCheckBox.UseVisualStyleBackColor = True
        '
        'UserIsMineCheckBox
        '
        Me.UserIsMineCheckBox.AutoSize = True
        Me.UserIsMineCheckBox.Location = New System.Drawing.Point(755, 25)
        Me.UserIsMineCheckBox.Name = "UserIsMineCheckBox"
        Me.UserIsMineCheckBox.Size = New System.Drawing.Size(86, 20)
        Me.UserIsMineCheckBox.TabIndex = 1
        Me.UserIsMineCheckBox.Text = "Ιδιόκτητο"
        Me.UserIsMineCheckBox.UseVisualStyleBackColor = True
        '
        'UserKatoikiaEksoterikoCheckBox
        '
        Me.UserKatoikiaEksoterikoCheckBox.AutoSize = True
        Me.UserKatoikiaEksoterikoCheckBox.Location = New System.Drawing.Point(11, 212)
        Me.UserKatoikiaEksoterikoCheckBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaEksoterikoCheckBox.Name = "UserKatoikiaEksoterikoCheckBox"
        Me.UserKatoikiaEksoterikoCheckBox.Size = New System.Drawing.Size(157, 20)
        Me.UserKatoikiaEksoterikoCheckBox.TabIndex = 0
        Me.UserKatoikiaEksoterikoCheckBox.Text = "Κάτοικος εξωτερικού"
        Me.UserKatoikiaEksoterikoCheckBox.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.UserWorkSelfGroupBox)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 39)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.ToolTipText = "Εργασία (αυτοαπασχολούμενος)"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'UserWorkSelfGroupBox
        '
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaGEMIURLButton)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label99)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaGEMINumberTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label96)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaGEMIEpimelitirioDescTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label100)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaGEMIEpimelitirioNumberTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.ClearFPAActiveButton)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaFPAComboBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label79)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaNomikoDescrTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label78)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaTitleTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label77)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaDOYTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label76)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.ToolStrip5)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserWorkSelf_KADGroupBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaOdosTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.ClearBusinessEndDateButton)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.ClearBusinessStartDateButton)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaDiakopiDateTimePicker)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label25)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label41)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaArithmosTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaEnarxiDateTimePicker)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label24)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label30)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label29)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaPerigrafiTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaPerioxiTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label31)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaTKTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label26)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label28)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaStatheroTextBox)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.Label27)
        Me.UserWorkSelfGroupBox.Controls.Add(Me.UserEpagelmaPoliTextBox)
        Me.UserWorkSelfGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserWorkSelfGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.UserWorkSelfGroupBox.Name = "UserWorkSelfGroupBox"
        Me.UserWorkSelfGroupBox.Size = New System.Drawing.Size(1087, 575)
        Me.UserWorkSelfGroupBox.TabIndex = 57
        Me.UserWorkSelfGroupBox.TabStop = False
        Me.UserWorkSelfGroupBox.Text = "Αυτοαπασχολούμενος"
        '
        'UserEpagelmaGEMIURLButton
        '
        Me.UserEpagelmaGEMIURLButton.Image = My.Resources.Resources.url16
        Me.UserEpagelmaGEMIURLButton.Location = New System.Drawing.Point(1016, 152)
        Me.UserEpagelmaGEMIURLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaGEMIURLButton.Name = "UserEpagelmaGEMIURLButton"
        Me.UserEpagelmaGEMIURLButton.Size = New System.Drawing.Size(27, 25)
        Me.UserEpagelmaGEMIURLButton.TabIndex = 82
        Me.HelpToolTip.SetToolTip(Me.UserEpagelmaGEMIURLButton, "Φόρτωση σελίδας επιχείρησης στο ΓΕΜΗ")
        Me.UserEpagelmaGEMIURLButton.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(679, 153)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(157, 21)
        Me.Label99.TabIndex = 81
        Me.Label99.Text = "Αριθμός ΓΕΜΗ:"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaGEMINumberTextBox
        '
        Me.UserEpagelmaGEMINumberTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaGEMINumberTextBox.Location = New System.Drawing.Point(844, 152)
        Me.UserEpagelmaGEMINumberTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaGEMINumberTextBox.Name = "UserEpagelmaGEMINumberTextBox"
        Me.UserEpagelmaGEMINumberTextBox.Size = New System.Drawing.Size(164, 22)
        Me.UserEpagelmaGEMINumberTextBox.TabIndex = 80
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(682, 181)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(154, 21)
        Me.Label96.TabIndex = 78
        Me.Label96.Text = "Επιμελητήριο:"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaGEMIEpimelitirioDescTextBox
        '
        Me.UserEpagelmaGEMIEpimelitirioDescTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaGEMIEpimelitirioDescTextBox.Location = New System.Drawing.Point(844, 181)
        Me.UserEpagelmaGEMIEpimelitirioDescTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaGEMIEpimelitirioDescTextBox.Name = "UserEpagelmaGEMIEpimelitirioDescTextBox"
        Me.UserEpagelmaGEMIEpimelitirioDescTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaGEMIEpimelitirioDescTextBox.TabIndex = 76
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(679, 212)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(157, 21)
        Me.Label100.TabIndex = 79
        Me.Label100.Text = "Αρ. επιμελητηρίου:"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaGEMIEpimelitirioNumberTextBox
        '
        Me.UserEpagelmaGEMIEpimelitirioNumberTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaGEMIEpimelitirioNumberTextBox.Location = New System.Drawing.Point(844, 211)
        Me.UserEpagelmaGEMIEpimelitirioNumberTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaGEMIEpimelitirioNumberTextBox.Name = "UserEpagelmaGEMIEpimelitirioNumberTextBox"
        Me.UserEpagelmaGEMIEpimelitirioNumberTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaGEMIEpimelitirioNumberTextBox.TabIndex = 77
        '
        'ClearFPAActiveButton
        '
        Me.ClearFPAActiveButton.Image = CType(resources.GetObject("ClearFPAActiveButton.Image"), System.Drawing.Image)
        Me.ClearFPAActiveButton.Location = New System.Drawing.Point(1016, 122)
        Me.ClearFPAActiveButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearFPAActiveButton.Name = "ClearFPAActiveButton"
        Me.ClearFPAActiveButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearFPAActiveButton.TabIndex = 75
        Me.ClearFPAActiveButton.UseVisualStyleBackColor = True
        '
        'UserEpagelmaFPAComboBox
        '
        Me.UserEpagelmaFPAComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserEpagelmaFPAComboBox.FormattingEnabled = True
        Me.UserEpagelmaFPAComboBox.Items.AddRange(New Object() {"ΥΠΟΚΕΙΜΕΝΟΣ ΣΕ ΦΠΑ", "ΜΗ ΥΠΟΚΕΙΜΕΝΟΣ ΣΕ ΦΠΑ"})
        Me.UserEpagelmaFPAComboBox.Location = New System.Drawing.Point(844, 121)
        Me.UserEpagelmaFPAComboBox.Name = "UserEpagelmaFPAComboBox"
        Me.UserEpagelmaFPAComboBox.Size = New System.Drawing.Size(165, 24)
        Me.UserEpagelmaFPAComboBox.TabIndex = 74
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(682, 119)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(155, 21)
        Me.Label79.TabIndex = 73
        Me.Label79.Text = "ΦΠΑ:"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaNomikoDescrTextBox
        '
        Me.UserEpagelmaNomikoDescrTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaNomikoDescrTextBox.Location = New System.Drawing.Point(136, 121)
        Me.UserEpagelmaNomikoDescrTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaNomikoDescrTextBox.Name = "UserEpagelmaNomikoDescrTextBox"
        Me.UserEpagelmaNomikoDescrTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaNomikoDescrTextBox.TabIndex = 71
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(13, 121)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(115, 21)
        Me.Label78.TabIndex = 72
        Me.Label78.Text = "Μορφή:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaTitleTextBox
        '
        Me.UserEpagelmaTitleTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaTitleTextBox.Location = New System.Drawing.Point(136, 61)
        Me.UserEpagelmaTitleTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaTitleTextBox.Name = "UserEpagelmaTitleTextBox"
        Me.UserEpagelmaTitleTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaTitleTextBox.TabIndex = 69
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(10, 61)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(118, 21)
        Me.Label77.TabIndex = 70
        Me.Label77.Text = "Τίτλος:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaDOYTextBox
        '
        Me.UserEpagelmaDOYTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaDOYTextBox.Location = New System.Drawing.Point(136, 91)
        Me.UserEpagelmaDOYTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaDOYTextBox.Name = "UserEpagelmaDOYTextBox"
        Me.UserEpagelmaDOYTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaDOYTextBox.TabIndex = 67
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(3, 90)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(121, 21)
        Me.Label76.TabIndex = 68
        Me.Label76.Text = "ΔΟΥ:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip5
        '
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserWorkSelf_AADEBusinessInfoToolStripButton, Me.ToolStripSeparator5, Me.UserWorkSelf_GEMIGetInfoToolStripButton, Me.UserWorkSelf_GEMIConnectTextToolStripButton, Me.UserWorkSelf_GEMIInsertTextToolStripButton, Me.UserWorkSelf_GEMIClearTextToolStripButton})
        Me.ToolStrip5.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(1081, 27)
        Me.ToolStrip5.TabIndex = 66
        Me.ToolStrip5.Text = "ToolStrip2"
        '
        'UserWorkSelf_AADEBusinessInfoToolStripButton
        '
        Me.UserWorkSelf_AADEBusinessInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_AADEBusinessInfoToolStripButton.Image = My.Resources.Resources.logos_aade
        Me.UserWorkSelf_AADEBusinessInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_AADEBusinessInfoToolStripButton.Name = "UserWorkSelf_AADEBusinessInfoToolStripButton"
        Me.UserWorkSelf_AADEBusinessInfoToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_AADEBusinessInfoToolStripButton.Text = "ToolStripButton1"
        Me.UserWorkSelf_AADEBusinessInfoToolStripButton.ToolTipText = "Άντληση στοιχείων από ΑΑΔΕ"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'UserWorkSelf_GEMIGetInfoToolStripButton
        '
        Me.UserWorkSelf_GEMIGetInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_GEMIGetInfoToolStripButton.Image = My.Resources.Resources.logos_gemi
        Me.UserWorkSelf_GEMIGetInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_GEMIGetInfoToolStripButton.Name = "UserWorkSelf_GEMIGetInfoToolStripButton"
        Me.UserWorkSelf_GEMIGetInfoToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_GEMIGetInfoToolStripButton.Text = "ToolStripButton3"
        Me.UserWorkSelf_GEMIGetInfoToolStripButton.ToolTipText = "Άντληση στοιχείων από ΓΕΜΗ"
        '
        'UserWorkSelf_GEMIConnectTextToolStripButton
        '
        Me.UserWorkSelf_GEMIConnectTextToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_GEMIConnectTextToolStripButton.Image = My.Resources.Resources.update32
        Me.UserWorkSelf_GEMIConnectTextToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_GEMIConnectTextToolStripButton.Name = "UserWorkSelf_GEMIConnectTextToolStripButton"
        Me.UserWorkSelf_GEMIConnectTextToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_GEMIConnectTextToolStripButton.Text = "ToolStripButton1"
        Me.UserWorkSelf_GEMIConnectTextToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας Δημοσιότητας επιχειρήσεων ΓΕΜΗ."
        Me.UserWorkSelf_GEMIConnectTextToolStripButton.Visible = False
        '
        'UserWorkSelf_GEMIInsertTextToolStripButton
        '
        Me.UserWorkSelf_GEMIInsertTextToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_GEMIInsertTextToolStripButton.Image = My.Resources.Resources.autofill32
        Me.UserWorkSelf_GEMIInsertTextToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_GEMIInsertTextToolStripButton.Name = "UserWorkSelf_GEMIInsertTextToolStripButton"
        Me.UserWorkSelf_GEMIInsertTextToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_GEMIInsertTextToolStripButton.Text = "ToolStripButton1"
        Me.UserWorkSelf_GEMIInsertTextToolStripButton.ToolTipText = "Εισαγωγή και επεξεργασία κειμένου"
        Me.UserWorkSelf_GEMIInsertTextToolStripButton.Visible = False
        '
        'UserWorkSelf_GEMIClearTextToolStripButton
        '
        Me.UserWorkSelf_GEMIClearTextToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserWorkSelf_GEMIClearTextToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_GEMIClearTextToolStripButton.Image = My.Resources.Resources.clear16
        Me.UserWorkSelf_GEMIClearTextToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_GEMIClearTextToolStripButton.Name = "UserWorkSelf_GEMIClearTextToolStripButton"
        Me.UserWorkSelf_GEMIClearTextToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_GEMIClearTextToolStripButton.Text = "ToolStripButton1"
        Me.UserWorkSelf_GEMIClearTextToolStripButton.ToolTipText = "Καθαρισμός όλων"
        '
        'UserWorkSelf_KADGroupBox
        '
        Me.UserWorkSelf_KADGroupBox.Controls.Add(Me.UserWorkSelf_KADListView)
        Me.UserWorkSelf_KADGroupBox.Controls.Add(Me.ToolStrip3)
        Me.UserWorkSelf_KADGroupBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UserWorkSelf_KADGroupBox.Location = New System.Drawing.Point(3, 287)
        Me.UserWorkSelf_KADGroupBox.Name = "UserWorkSelf_KADGroupBox"
        Me.UserWorkSelf_KADGroupBox.Size = New System.Drawing.Size(1081, 285)
        Me.UserWorkSelf_KADGroupBox.TabIndex = 57
        Me.UserWorkSelf_KADGroupBox.TabStop = False
        Me.UserWorkSelf_KADGroupBox.Text = "ΚΑΔ επιχείρησης"
        '
        'UserWorkSelf_KADListView
        '
        Me.UserWorkSelf_KADListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader43, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50})
        Me.UserWorkSelf_KADListView.ContextMenuStrip = Me.UserWorkSelf_KADContextMenuStrip
        Me.UserWorkSelf_KADListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserWorkSelf_KADListView.FullRowSelect = True
        Me.UserWorkSelf_KADListView.GridLines = True
        Me.UserWorkSelf_KADListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.UserWorkSelf_KADListView.HideSelection = False
        Me.UserWorkSelf_KADListView.Location = New System.Drawing.Point(3, 45)
        Me.UserWorkSelf_KADListView.MultiSelect = False
        Me.UserWorkSelf_KADListView.Name = "UserWorkSelf_KADListView"
        Me.UserWorkSelf_KADListView.ShowItemToolTips = True
        Me.UserWorkSelf_KADListView.Size = New System.Drawing.Size(1075, 237)
        Me.UserWorkSelf_KADListView.TabIndex = 67
        Me.UserWorkSelf_KADListView.UseCompatibleStateImageBehavior = False
        Me.UserWorkSelf_KADListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "ΚΑΔ"
        Me.ColumnHeader43.Width = 650
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Περιγραφή"
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Είδος"
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Ημερομηνία"
        '
        'UserWorkSelf_KADContextMenuStrip
        '
        Me.UserWorkSelf_KADContextMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.UserWorkSelf_KADContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserWorkSelf_KADCopyNumberToolStripMenuItem, Me.UserWorkSelf_KADCopyTextToolStripMenuItem})
        Me.UserWorkSelf_KADContextMenuStrip.Name = "UserWorkSelf_KADContextMenuStrip"
        Me.UserWorkSelf_KADContextMenuStrip.Size = New System.Drawing.Size(275, 56)
        '
        'UserWorkSelf_KADCopyNumberToolStripMenuItem
        '
        Me.UserWorkSelf_KADCopyNumberToolStripMenuItem.Image = My.Resources.Resources.copy16
        Me.UserWorkSelf_KADCopyNumberToolStripMenuItem.Name = "UserWorkSelf_KADCopyNumberToolStripMenuItem"
        Me.UserWorkSelf_KADCopyNumberToolStripMenuItem.Size = New System.Drawing.Size(274, 26)
        Me.UserWorkSelf_KADCopyNumberToolStripMenuItem.Text = "Αντιγραφή κωδικού ΚΑΔ"
        '
        'UserWorkSelf_KADCopyTextToolStripMenuItem
        '
        Me.UserWorkSelf_KADCopyTextToolStripMenuItem.Image = My.Resources.Resources.copy16
        Me.UserWorkSelf_KADCopyTextToolStripMenuItem.Name = "UserWorkSelf_KADCopyTextToolStripMenuItem"
        Me.UserWorkSelf_KADCopyTextToolStripMenuItem.Size = New System.Drawing.Size(274, 26)
        Me.UserWorkSelf_KADCopyTextToolStripMenuItem.Text = "Αντιγραφή περιγραφής ΚΑΔ"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserWorkSelf_KADConnectToolStripButton, Me.UserWorkSelf_KADInsertTextToolStripButton, Me.ToolStripSeparator4, Me.UserWorkSelf_KADCopyNumberToolStripButton, Me.UserWorkSelf_KADCopyTextToolStripButton, Me.UserWorkSelf_KADClearToolStripButton})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(1075, 27)
        Me.ToolStrip3.TabIndex = 66
        Me.ToolStrip3.Text = "ToolStrip2"
        '
        'UserWorkSelf_KADConnectToolStripButton
        '
        Me.UserWorkSelf_KADConnectToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_KADConnectToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UserWorkSelf_KADConnectToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_KADConnectToolStripButton.Name = "UserWorkSelf_KADConnectToolStripButton"
        Me.UserWorkSelf_KADConnectToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_KADConnectToolStripButton.Text = "ToolStripButton1"
        Me.UserWorkSelf_KADConnectToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας εισόδου σε Στοιχεία Επιχείρησης"
        '
        'UserWorkSelf_KADInsertTextToolStripButton
        '
        Me.UserWorkSelf_KADInsertTextToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_KADInsertTextToolStripButton.Image = My.Resources.Resources.autofill32
        Me.UserWorkSelf_KADInsertTextToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_KADInsertTextToolStripButton.Name = "UserWorkSelf_KADInsertTextToolStripButton"
        Me.UserWorkSelf_KADInsertTextToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_KADInsertTextToolStripButton.Text = "ToolStripButton1"
        Me.UserWorkSelf_KADInsertTextToolStripButton.ToolTipText = "Εισαγωγή και επεξεργασία κειμένου"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'UserWorkSelf_KADCopyNumberToolStripButton
        '
        Me.UserWorkSelf_KADCopyNumberToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_KADCopyNumberToolStripButton.Image = My.Resources.Resources.copy16
        Me.UserWorkSelf_KADCopyNumberToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_KADCopyNumberToolStripButton.Name = "UserWorkSelf_KADCopyNumberToolStripButton"
        Me.UserWorkSelf_KADCopyNumberToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_KADCopyNumberToolStripButton.Text = "ToolStripButton1"
        Me.UserWorkSelf_KADCopyNumberToolStripButton.ToolTipText = "Αντιγραφή κωδικού ΚΑΔ στο πρόχειρο"
        '
        'UserWorkSelf_KADCopyTextToolStripButton
        '
        Me.UserWorkSelf_KADCopyTextToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_KADCopyTextToolStripButton.Image = My.Resources.Resources.copy16
        Me.UserWorkSelf_KADCopyTextToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_KADCopyTextToolStripButton.Name = "UserWorkSelf_KADCopyTextToolStripButton"
        Me.UserWorkSelf_KADCopyTextToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_KADCopyTextToolStripButton.Text = "ToolStripButton2"
        Me.UserWorkSelf_KADCopyTextToolStripButton.ToolTipText = "Αντιγραφή περιγραφής ΚΑΔ στο πρόχειρο"
        '
        'UserWorkSelf_KADClearToolStripButton
        '
        Me.UserWorkSelf_KADClearToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserWorkSelf_KADClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserWorkSelf_KADClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.UserWorkSelf_KADClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserWorkSelf_KADClearToolStripButton.Name = "UserWorkSelf_KADClearToolStripButton"
        Me.UserWorkSelf_KADClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserWorkSelf_KADClearToolStripButton.Text = "ToolStripButton1"
        Me.UserWorkSelf_KADClearToolStripButton.ToolTipText = "Καθαρισμός όλων"
        '
        'UserEpagelmaOdosTextBox
        '
        Me.UserEpagelmaOdosTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaOdosTextBox.Location = New System.Drawing.Point(472, 62)
        Me.UserEpagelmaOdosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaOdosTextBox.Name = "UserEpagelmaOdosTextBox"
        Me.UserEpagelmaOdosTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaOdosTextBox.TabIndex = 0
        '
        'ClearBusinessEndDateButton
        '
        Me.ClearBusinessEndDateButton.Image = CType(resources.GetObject("ClearBusinessEndDateButton.Image"), System.Drawing.Image)
        Me.ClearBusinessEndDateButton.Location = New System.Drawing.Point(1016, 92)
        Me.ClearBusinessEndDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearBusinessEndDateButton.Name = "ClearBusinessEndDateButton"
        Me.ClearBusinessEndDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearBusinessEndDateButton.TabIndex = 10
        Me.ClearBusinessEndDateButton.UseVisualStyleBackColor = True
        '
        'ClearBusinessStartDateButton
        '
        Me.ClearBusinessStartDateButton.Image = CType(resources.GetObject("ClearBusinessStartDateButton.Image"), System.Drawing.Image)
        Me.ClearBusinessStartDateButton.Location = New System.Drawing.Point(1016, 60)
        Me.ClearBusinessStartDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearBusinessStartDateButton.Name = "ClearBusinessStartDateButton"
        Me.ClearBusinessStartDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearBusinessStartDateButton.TabIndex = 8
        Me.ClearBusinessStartDateButton.UseVisualStyleBackColor = True
        '
        'UserEpagelmaDiakopiDateTimePicker
        '
        Me.UserEpagelmaDiakopiDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserEpagelmaDiakopiDateTimePicker.Location = New System.Drawing.Point(844, 92)
        Me.UserEpagelmaDiakopiDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaDiakopiDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEpagelmaDiakopiDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEpagelmaDiakopiDateTimePicker.Name = "UserEpagelmaDiakopiDateTimePicker"
        Me.UserEpagelmaDiakopiDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEpagelmaDiakopiDateTimePicker.TabIndex = 9
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(343, 62)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(121, 21)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Οδός:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(685, 93)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(151, 21)
        Me.Label41.TabIndex = 56
        Me.Label41.Text = "Διακοπή:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaArithmosTextBox
        '
        Me.UserEpagelmaArithmosTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaArithmosTextBox.Location = New System.Drawing.Point(472, 92)
        Me.UserEpagelmaArithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaArithmosTextBox.Name = "UserEpagelmaArithmosTextBox"
        Me.UserEpagelmaArithmosTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaArithmosTextBox.TabIndex = 1
        '
        'UserEpagelmaEnarxiDateTimePicker
        '
        Me.UserEpagelmaEnarxiDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserEpagelmaEnarxiDateTimePicker.Location = New System.Drawing.Point(844, 61)
        Me.UserEpagelmaEnarxiDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaEnarxiDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEpagelmaEnarxiDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEpagelmaEnarxiDateTimePicker.Name = "UserEpagelmaEnarxiDateTimePicker"
        Me.UserEpagelmaEnarxiDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEpagelmaEnarxiDateTimePicker.TabIndex = 7
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(328, 90)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(136, 21)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Αριθμός:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(685, 62)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(151, 21)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "Έναρξη:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(340, 152)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(124, 21)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "Περιοχή:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaPerigrafiTextBox
        '
        Me.UserEpagelmaPerigrafiTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaPerigrafiTextBox.Location = New System.Drawing.Point(136, 151)
        Me.UserEpagelmaPerigrafiTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaPerigrafiTextBox.Name = "UserEpagelmaPerigrafiTextBox"
        Me.UserEpagelmaPerigrafiTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaPerigrafiTextBox.TabIndex = 6
        '
        'UserEpagelmaPerioxiTextBox
        '
        Me.UserEpagelmaPerioxiTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaPerioxiTextBox.Location = New System.Drawing.Point(472, 152)
        Me.UserEpagelmaPerioxiTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaPerioxiTextBox.Name = "UserEpagelmaPerioxiTextBox"
        Me.UserEpagelmaPerioxiTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaPerioxiTextBox.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(10, 151)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(118, 21)
        Me.Label31.TabIndex = 35
        Me.Label31.Text = "Επάγγελμα:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaTKTextBox
        '
        Me.UserEpagelmaTKTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaTKTextBox.Location = New System.Drawing.Point(472, 122)
        Me.UserEpagelmaTKTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaTKTextBox.MaxLength = 5
        Me.UserEpagelmaTKTextBox.Name = "UserEpagelmaTKTextBox"
        Me.UserEpagelmaTKTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaTKTextBox.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(16, 181)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(112, 21)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Τηλέφωνο:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(331, 122)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(133, 21)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "ΤΚ:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaStatheroTextBox
        '
        Me.UserEpagelmaStatheroTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaStatheroTextBox.Location = New System.Drawing.Point(136, 181)
        Me.UserEpagelmaStatheroTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaStatheroTextBox.MaxLength = 10
        Me.UserEpagelmaStatheroTextBox.Name = "UserEpagelmaStatheroTextBox"
        Me.UserEpagelmaStatheroTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaStatheroTextBox.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(340, 183)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(124, 21)
        Me.Label27.TabIndex = 31
        Me.Label27.Text = "Πόλη:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaPoliTextBox
        '
        Me.UserEpagelmaPoliTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaPoliTextBox.Location = New System.Drawing.Point(472, 182)
        Me.UserEpagelmaPoliTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaPoliTextBox.Name = "UserEpagelmaPoliTextBox"
        Me.UserEpagelmaPoliTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaPoliTextBox.TabIndex = 4
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.UserWorkUnemployedGroupBox)
        Me.TabPage9.Controls.Add(Me.UserWorkEmployeeGroupBox)
        Me.TabPage9.ImageIndex = 3
        Me.TabPage9.Location = New System.Drawing.Point(4, 39)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.ToolTipText = "Εργασία (μισθωτός, άνεργος) / Αναπηρία"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'UserWorkUnemployedGroupBox
        '
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.Label101)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.UserUnemployedOAEDDepartmentTextBox)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.UnemployedToolStrip)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.ClearUnemployedOAEDCardEndDateButton)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.ClearUnemployedOAEDCardStartDateButton)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.UserUnemployedOAEDCardEndDateTimePicker)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.Label67)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.UserUnemployedOAEDCardStartDateTimePicker)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.Label70)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.Label71)
        Me.UserWorkUnemployedGroupBox.Controls.Add(Me.UserUnemployedOAEDCardTextBox)
        Me.UserWorkUnemployedGroupBox.Location = New System.Drawing.Point(484, 6)
        Me.UserWorkUnemployedGroupBox.Name = "UserWorkUnemployedGroupBox"
        Me.UserWorkUnemployedGroupBox.Size = New System.Drawing.Size(470, 227)
        Me.UserWorkUnemployedGroupBox.TabIndex = 61
        Me.UserWorkUnemployedGroupBox.TabStop = False
        Me.UserWorkUnemployedGroupBox.Text = "Άνεργος"
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(7, 67)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(148, 21)
        Me.Label101.TabIndex = 67
        Me.Label101.Text = "Υπηρεσία ΔΥΠΑ:"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserUnemployedOAEDDepartmentTextBox
        '
        Me.UserUnemployedOAEDDepartmentTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserUnemployedOAEDDepartmentTextBox.Location = New System.Drawing.Point(163, 67)
        Me.UserUnemployedOAEDDepartmentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserUnemployedOAEDDepartmentTextBox.Name = "UserUnemployedOAEDDepartmentTextBox"
        Me.UserUnemployedOAEDDepartmentTextBox.Size = New System.Drawing.Size(300, 22)
        Me.UserUnemployedOAEDDepartmentTextBox.TabIndex = 66
        '
        'UnemployedToolStrip
        '
        Me.UnemployedToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.UnemployedToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnemployedGetFromDYPAToolStripButton, Me.ToolStripSeparator3, Me.UnemployedGotoDYPAToolStripButton, Me.UnemployedReadFromDYPALineToolStripButton, Me.UnemployedClearToolStripButton})
        Me.UnemployedToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.UnemployedToolStrip.Name = "UnemployedToolStrip"
        Me.UnemployedToolStrip.Size = New System.Drawing.Size(464, 27)
        Me.UnemployedToolStrip.TabIndex = 65
        Me.UnemployedToolStrip.Text = "ToolStrip2"
        '
        'UnemployedGetFromDYPAToolStripButton
        '
        Me.UnemployedGetFromDYPAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UnemployedGetFromDYPAToolStripButton.Image = My.Resources.Resources.logos_dypa
        Me.UnemployedGetFromDYPAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UnemployedGetFromDYPAToolStripButton.Name = "UnemployedGetFromDYPAToolStripButton"
        Me.UnemployedGetFromDYPAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UnemployedGetFromDYPAToolStripButton.Text = "ToolStripButton1"
        Me.UnemployedGetFromDYPAToolStripButton.ToolTipText = "Άντληση στοιχείων δελτίου ανεργίας από ΔΥΠΑ"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'UnemployedGotoDYPAToolStripButton
        '
        Me.UnemployedGotoDYPAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UnemployedGotoDYPAToolStripButton.Image = My.Resources.Resources.webservices32
        Me.UnemployedGotoDYPAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UnemployedGotoDYPAToolStripButton.Name = "UnemployedGotoDYPAToolStripButton"
        Me.UnemployedGotoDYPAToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UnemployedGotoDYPAToolStripButton.Text = "ToolStripButton1"
        Me.UnemployedGotoDYPAToolStripButton.ToolTipText = "Εκκίνηση υπηρεσίας εισόδου σε ΔΥΠΑ"
        '
        'UnemployedReadFromDYPALineToolStripButton
        '
        Me.UnemployedReadFromDYPALineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UnemployedReadFromDYPALineToolStripButton.Image = My.Resources.Resources.autofill32
        Me.UnemployedReadFromDYPALineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UnemployedReadFromDYPALineToolStripButton.Name = "UnemployedReadFromDYPALineToolStripButton"
        Me.UnemployedReadFromDYPALineToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UnemployedReadFromDYPALineToolStripButton.Text = "ToolStripButton1"
        Me.UnemployedReadFromDYPALineToolStripButton.ToolTipText = "Εισαγωγή και επεξεργασία κειμένου"
        '
        'UnemployedClearToolStripButton
        '
        Me.UnemployedClearToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UnemployedClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UnemployedClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.UnemployedClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UnemployedClearToolStripButton.Name = "UnemployedClearToolStripButton"
        Me.UnemployedClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UnemployedClearToolStripButton.Text = "ToolStripButton1"
        Me.UnemployedClearToolStripButton.ToolTipText = "Καθαρισμός όλων"
        '
        'ClearUnemployedOAEDCardEndDateButton
        '
        Me.ClearUnemployedOAEDCardEndDateButton.Image = CType(resources.GetObject("ClearUnemployedOAEDCardEndDateButton.Image"), System.Drawing.Image)
        Me.ClearUnemployedOAEDCardEndDateButton.Location = New System.Drawing.Point(337, 171)
        Me.ClearUnemployedOAEDCardEndDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearUnemployedOAEDCardEndDateButton.Name = "ClearUnemployedOAEDCardEndDateButton"
        Me.ClearUnemployedOAEDCardEndDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearUnemployedOAEDCardEndDateButton.TabIndex = 4
        Me.ClearUnemployedOAEDCardEndDateButton.UseVisualStyleBackColor = True
        '
        'ClearUnemployedOAEDCardStartDateButton
        '
        Me.ClearUnemployedOAEDCardStartDateButton.Image = CType(resources.GetObject("ClearUnemployedOAEDCardStartDateButton.Image"), System.Drawing.Image)
        Me.ClearUnemployedOAEDCardStartDateButton.Location = New System.Drawing.Point(337, 136)
        Me.ClearUnemployedOAEDCardStartDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearUnemployedOAEDCardStartDateButton.Name = "ClearUnemployedOAEDCardStartDateButton"
        Me.ClearUnemployedOAEDCardStartDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearUnemployedOAEDCardStartDateButton.TabIndex = 2
        Me.ClearUnemployedOAEDCardStartDateButton.UseVisualStyleBackColor = True
        '
        'UserUnemployedOAEDCardEndDateTimePicker
        '
        Me.UserUnemployedOAEDCardEndDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserUnemployedOAEDCardEndDateTimePicker.Location = New System.Drawing.Point(163, 171)
        Me.UserUnemployedOAEDCardEndDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserUnemployedOAEDCardEndDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserUnemployedOAEDCardEndDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserUnemployedOAEDCardEndDateTimePicker.Name = "UserUnemployedOAEDCardEndDateTimePicker"
        Me.UserUnemployedOAEDCardEndDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserUnemployedOAEDCardEndDateTimePicker.TabIndex = 3
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(7, 171)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(148, 21)
        Me.Label67.TabIndex = 64
        Me.Label67.Text = "Λήξη κάρτας:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserUnemployedOAEDCardStartDateTimePicker
        '
        Me.UserUnemployedOAEDCardStartDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserUnemployedOAEDCardStartDateTimePicker.Location = New System.Drawing.Point(163, 136)
        Me.UserUnemployedOAEDCardStartDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserUnemployedOAEDCardStartDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserUnemployedOAEDCardStartDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserUnemployedOAEDCardStartDateTimePicker.Name = "UserUnemployedOAEDCardStartDateTimePicker"
        Me.UserUnemployedOAEDCardStartDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserUnemployedOAEDCardStartDateTimePicker.TabIndex = 1
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(7, 136)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(148, 21)
        Me.Label70.TabIndex = 63
        Me.Label70.Text = "Έναρξη κάρτας:"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(7, 101)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(148, 21)
        Me.Label71.TabIndex = 62
        Me.Label71.Text = "Κάρτα ανεργίας:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserUnemployedOAEDCardTextBox
        '
        Me.UserUnemployedOAEDCardTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserUnemployedOAEDCardTextBox.Location = New System.Drawing.Point(163, 101)
        Me.UserUnemployedOAEDCardTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserUnemployedOAEDCardTextBox.Name = "UserUnemployedOAEDCardTextBox"
        Me.UserUnemployedOAEDCardTextBox.Size = New System.Drawing.Size(300, 22)
        Me.UserUnemployedOAEDCardTextBox.TabIndex = 0
        '
        'UserWorkEmployeeGroupBox
        '
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.Clear_UserEmployeeBossStartDateButton)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.UserEmployeeBossStartDateDateTimePicker)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.Label103)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.BossToolStrip)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.UserEmployeeBossAMETextBox)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.Label102)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.UserEmployeeBossNameTextBox)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.Label64)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.Label65)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.UserEmployeeBossAFMTextBox)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.Label66)
        Me.UserWorkEmployeeGroupBox.Controls.Add(Me.UserEmployeeBossAMKATextBox)
        Me.UserWorkEmployeeGroupBox.Location = New System.Drawing.Point(8, 6)
        Me.UserWorkEmployeeGroupBox.Name = "UserWorkEmployeeGroupBox"
        Me.UserWorkEmployeeGroupBox.Size = New System.Drawing.Size(470, 258)
        Me.UserWorkEmployeeGroupBox.TabIndex = 60
        Me.UserWorkEmployeeGroupBox.TabStop = False
        Me.UserWorkEmployeeGroupBox.Text = "Εργαζόμενος"
        '
        'Clear_UserEmployeeBossStartDateButton
        '
        Me.Clear_UserEmployeeBossStartDateButton.Image = CType(resources.GetObject("Clear_UserEmployeeBossStartDateButton.Image"), System.Drawing.Image)
        Me.Clear_UserEmployeeBossStartDateButton.Location = New System.Drawing.Point(331, 206)
        Me.Clear_UserEmployeeBossStartDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.Clear_UserEmployeeBossStartDateButton.Name = "Clear_UserEmployeeBossStartDateButton"
        Me.Clear_UserEmployeeBossStartDateButton.Size = New System.Drawing.Size(27, 25)
        Me.Clear_UserEmployeeBossStartDateButton.TabIndex = 68
        Me.Clear_UserEmployeeBossStartDateButton.UseVisualStyleBackColor = True
        '
        'UserEmployeeBossStartDateDateTimePicker
        '
        Me.UserEmployeeBossStartDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserEmployeeBossStartDateDateTimePicker.Location = New System.Drawing.Point(157, 206)
        Me.UserEmployeeBossStartDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEmployeeBossStartDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEmployeeBossStartDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEmployeeBossStartDateDateTimePicker.Name = "UserEmployeeBossStartDateDateTimePicker"
        Me.UserEmployeeBossStartDateDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEmployeeBossStartDateDateTimePicker.TabIndex = 67
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(1, 206)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(148, 21)
        Me.Label103.TabIndex = 69
        Me.Label103.Text = "Ημ/νία πρόσληψης:"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BossToolStrip
        '
        Me.BossToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BossToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BossGetFromErganiToolStripButton, Me.ToolStripSeparator11, Me.BossClearToolStripButton})
        Me.BossToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.BossToolStrip.Name = "BossToolStrip"
        Me.BossToolStrip.Size = New System.Drawing.Size(464, 27)
        Me.BossToolStrip.TabIndex = 66
        Me.BossToolStrip.Text = "ToolStrip2"
        '
        'BossGetFromErganiToolStripButton
        '
        Me.BossGetFromErganiToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BossGetFromErganiToolStripButton.Image = My.Resources.Resources.logos_efka
        Me.BossGetFromErganiToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BossGetFromErganiToolStripButton.Name = "BossGetFromErganiToolStripButton"
        Me.BossGetFromErganiToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.BossGetFromErganiToolStripButton.Text = "ToolStripButton1"
        Me.BossGetFromErganiToolStripButton.ToolTipText = "Άντληση στοιχείων εργοδότη από myErgani"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        '
        'BossClearToolStripButton
        '
        Me.BossClearToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BossClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BossClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.BossClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BossClearToolStripButton.Name = "BossClearToolStripButton"
        Me.BossClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.BossClearToolStripButton.Text = "ToolStripButton1"
        Me.BossClearToolStripButton.ToolTipText = "Καθαρισμός όλων"
        '
        'UserEmployeeBossAMETextBox
        '
        Me.UserEmployeeBossAMETextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEmployeeBossAMETextBox.Location = New System.Drawing.Point(155, 68)
        Me.UserEmployeeBossAMETextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEmployeeBossAMETextBox.Name = "UserEmployeeBossAMETextBox"
        Me.UserEmployeeBossAMETextBox.Size = New System.Drawing.Size(166, 22)
        Me.UserEmployeeBossAMETextBox.TabIndex = 38
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(-1, 68)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(148, 21)
        Me.Label102.TabIndex = 39
        Me.Label102.Text = "ΑΜ Εργοδότη:"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEmployeeBossNameTextBox
        '
        Me.UserEmployeeBossNameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEmployeeBossNameTextBox.Location = New System.Drawing.Point(157, 101)
        Me.UserEmployeeBossNameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEmployeeBossNameTextBox.Name = "UserEmployeeBossNameTextBox"
        Me.UserEmployeeBossNameTextBox.Size = New System.Drawing.Size(305, 22)
        Me.UserEmployeeBossNameTextBox.TabIndex = 0
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(1, 101)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(148, 21)
        Me.Label64.TabIndex = 35
        Me.Label64.Text = "Όνομα εργοδότη:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(1, 136)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(148, 21)
        Me.Label65.TabIndex = 36
        Me.Label65.Text = "ΑΦΜ εργοδότη:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEmployeeBossAFMTextBox
        '
        Me.UserEmployeeBossAFMTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEmployeeBossAFMTextBox.Location = New System.Drawing.Point(157, 136)
        Me.UserEmployeeBossAFMTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEmployeeBossAFMTextBox.Name = "UserEmployeeBossAFMTextBox"
        Me.UserEmployeeBossAFMTextBox.Size = New System.Drawing.Size(164, 22)
        Me.UserEmployeeBossAFMTextBox.TabIndex = 1
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(1, 171)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(148, 21)
        Me.Label66.TabIndex = 37
        Me.Label66.Text = "ΑΜΚΑ εργοδότη:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEmployeeBossAMKATextBox
        '
        Me.UserEmployeeBossAMKATextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEmployeeBossAMKATextBox.Location = New System.Drawing.Point(157, 171)
        Me.UserEmployeeBossAMKATextBox.Margin = New System.Windows.Forms.Padding(4)
    End Sub
End Class
