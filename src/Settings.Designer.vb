<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.SettingsTabPage = New System.Windows.Forms.TabPage()
        Me.Settings_SeleniumWaitTimeLabel = New System.Windows.Forms.Label()
        Me.Help_SeleniumWaitTimePictureBox = New System.Windows.Forms.PictureBox()
        Me.Settings_SeleniumWaitTimeNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Settings_AllDataEncryptedCheckBox = New System.Windows.Forms.CheckBox()
        Me.Help_AllDataEncryptedPictureBox = New System.Windows.Forms.PictureBox()
        Me.Help_RefreshOnTypePictureBox = New System.Windows.Forms.PictureBox()
        Me.Help_SaveOnExitPictureBox = New System.Windows.Forms.PictureBox()
        Me.Settings_RefreshOnTypeCheckBox = New System.Windows.Forms.CheckBox()
        Me.Settings_SaveOnExitCheckBox = New System.Windows.Forms.CheckBox()
        Me.UsersColumnsTabPage = New System.Windows.Forms.TabPage()
        Me.UsersColumnsCheckedListBox = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UsersCategoriesTabPage = New System.Windows.Forms.TabPage()
        Me.UsersCategoriesListBox = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.UsersCategoriesAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersCategoriesDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CodesTabPage = New System.Windows.Forms.TabPage()
        Me.Codes_AADEBIGroupBox = New System.Windows.Forms.GroupBox()
        Me.AADEBI_ConnectLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.AADEBIPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.AADEBI_UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TabsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Help_AppBarActivationPictureBox = New System.Windows.Forms.PictureBox()
        Me.Settings_AppBarActivationCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.SettingsTabPage.SuspendLayout()
        CType(Me.Help_SeleniumWaitTimePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Settings_SeleniumWaitTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Help_AllDataEncryptedPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Help_RefreshOnTypePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Help_SaveOnExitPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UsersColumnsTabPage.SuspendLayout()
        Me.UsersCategoriesTabPage.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.CodesTabPage.SuspendLayout()
        Me.Codes_AADEBIGroupBox.SuspendLayout()
        CType(Me.Help_AppBarActivationPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.SettingsTabPage)
        Me.TabControl1.Controls.Add(Me.UsersColumnsTabPage)
        Me.TabControl1.Controls.Add(Me.UsersCategoriesTabPage)
        Me.TabControl1.Controls.Add(Me.CodesTabPage)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.ImageList = Me.TabsImageList
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(601, 330)
        Me.TabControl1.TabIndex = 15
        '
        'SettingsTabPage
        '
        Me.SettingsTabPage.Controls.Add(Me.Help_AppBarActivationPictureBox)
        Me.SettingsTabPage.Controls.Add(Me.Settings_AppBarActivationCheckBox)
        Me.SettingsTabPage.Controls.Add(Me.Settings_SeleniumWaitTimeLabel)
        Me.SettingsTabPage.Controls.Add(Me.Help_SeleniumWaitTimePictureBox)
        Me.SettingsTabPage.Controls.Add(Me.Settings_SeleniumWaitTimeNumericUpDown)
        Me.SettingsTabPage.Controls.Add(Me.Settings_AllDataEncryptedCheckBox)
        Me.SettingsTabPage.Controls.Add(Me.Help_AllDataEncryptedPictureBox)
        Me.SettingsTabPage.Controls.Add(Me.Help_RefreshOnTypePictureBox)
        Me.SettingsTabPage.Controls.Add(Me.Help_SaveOnExitPictureBox)
        Me.SettingsTabPage.Controls.Add(Me.Settings_RefreshOnTypeCheckBox)
        Me.SettingsTabPage.Controls.Add(Me.Settings_SaveOnExitCheckBox)
        Me.SettingsTabPage.ImageIndex = 1
        Me.SettingsTabPage.Location = New System.Drawing.Point(4, 25)
        Me.SettingsTabPage.Name = "SettingsTabPage"
        Me.SettingsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsTabPage.Size = New System.Drawing.Size(593, 301)
        Me.SettingsTabPage.TabIndex = 1
        Me.SettingsTabPage.Text = "Επιλογές"
        Me.SettingsTabPage.UseVisualStyleBackColor = True
        '
        'Settings_SeleniumWaitTimeLabel
        '
        Me.Settings_SeleniumWaitTimeLabel.AutoSize = True
        Me.Settings_SeleniumWaitTimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Settings_SeleniumWaitTimeLabel.Location = New System.Drawing.Point(97, 135)
        Me.Settings_SeleniumWaitTimeLabel.Name = "Settings_SeleniumWaitTimeLabel"
        Me.Settings_SeleniumWaitTimeLabel.Size = New System.Drawing.Size(348, 16)
        Me.Settings_SeleniumWaitTimeLabel.TabIndex = 83
        Me.Settings_SeleniumWaitTimeLabel.Text = "δευτερόλεπτα αναμονής στην αυτόματη άντληση."
        '
        'Help_SeleniumWaitTimePictureBox
        '
        Me.Help_SeleniumWaitTimePictureBox.Image = My.Resources.Resources.help32
        Me.Help_SeleniumWaitTimePictureBox.Location = New System.Drawing.Point(8, 133)
        Me.Help_SeleniumWaitTimePictureBox.Name = "Help_SeleniumWaitTimePictureBox"
        Me.Help_SeleniumWaitTimePictureBox.Size = New System.Drawing.Size(22, 22)
        Me.Help_SeleniumWaitTimePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Help_SeleniumWaitTimePictureBox.TabIndex = 82
        Me.Help_SeleniumWaitTimePictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_SeleniumWaitTimePictureBox, "Αν έχετε αργή σύνδεση και οι διαδικασίες δεν ολοκληρώνονται, ορίστε ένα μεγαλύτερο ό" & _
                "ριο και δείτε αν υπάρχει διαφορά.")
        '
        'Settings_SeleniumWaitTimeNumericUpDown
        '
        Me.Settings_SeleniumWaitTimeNumericUpDown.DecimalPlaces = 1
        Me.Settings_SeleniumWaitTimeNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Settings_SeleniumWaitTimeNumericUpDown.Location = New System.Drawing.Point(36, 133)
        Me.Settings_SeleniumWaitTimeNumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Settings_SeleniumWaitTimeNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Settings_SeleniumWaitTimeNumericUpDown.Name = "Settings_SeleniumWaitTimeNumericUpDown"
        Me.Settings_SeleniumWaitTimeNumericUpDown.Size = New System.Drawing.Size(55, 22)
        Me.Settings_SeleniumWaitTimeNumericUpDown.TabIndex = 81
        Me.Settings_SeleniumWaitTimeNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Settings_AllDataEncryptedCheckBox
        '
        Me.Settings_AllDataEncryptedCheckBox.AutoSize = True
        Me.Settings_AllDataEncryptedCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Settings_AllDataEncryptedCheckBox.Location = New System.Drawing.Point(36, 98)
        Me.Settings_AllDataEncryptedCheckBox.Name = "Settings_AllDataEncryptedCheckBox"
        Me.Settings_AllDataEncryptedCheckBox.Size = New System.Drawing.Size(362, 20)
        Me.Settings_AllDataEncryptedCheckBox.TabIndex = 80
        Me.Settings_AllDataEncryptedCheckBox.Text = "Αποθήκευση όλων των πεδίων κρυπτογραφημένα"
        Me.Settings_AllDataEncryptedCheckBox.UseVisualStyleBackColor = True
        '
        'Help_AllDataEncryptedPictureBox
        '
        Me.Help_AllDataEncryptedPictureBox.Image = My.Resources.Resources.help32
        Me.Help_AllDataEncryptedPictureBox.Location = New System.Drawing.Point(8, 96)
        Me.Help_AllDataEncryptedPictureBox.Name = "Help_AllDataEncryptedPictureBox"
        Me.Help_AllDataEncryptedPictureBox.Size = New System.Drawing.Size(22, 22)
        Me.Help_AllDataEncryptedPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Help_AllDataEncryptedPictureBox.TabIndex = 79
        Me.Help_AllDataEncryptedPictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_AllDataEncryptedPictureBox, "Αν είναι ενεργοποιημένη, η αποοθήκευση όλων των πεδίων θα γίνεται κρυπτογραφημένα" & _
                ". Διαφορετικά, τα πεδία θα αποθηκεύονται σε απλό κείμενο. Τα στοιχεία πρόσβασης α" & _
                "ποθηκεύονται πάντοτε κρυπτογραφημένα.")
        '
        'Help_RefreshOnTypePictureBox
        '
        Me.Help_RefreshOnTypePictureBox.Image = My.Resources.Resources.help32
        Me.Help_RefreshOnTypePictureBox.Location = New System.Drawing.Point(8, 59)
        Me.Help_RefreshOnTypePictureBox.Name = "Help_RefreshOnTypePictureBox"
        Me.Help_RefreshOnTypePictureBox.Size = New System.Drawing.Size(22, 22)
        Me.Help_RefreshOnTypePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Help_RefreshOnTypePictureBox.TabIndex = 78
        Me.Help_RefreshOnTypePictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_RefreshOnTypePictureBox, "Αν είναι ενεργοποιημένη, η αναζήτηση χρηστών θα γίνεται κατά την πληκτρολόγηση στο" & _
                " πεδίο αναζήτησης. Διαφορετικά, ο χρήστης πληκτρολογεί το κείμενο και πατάει το " & _
                "πλήκτρο Enter.")
        '
        'Help_SaveOnExitPictureBox
        '
        Me.Help_SaveOnExitPictureBox.Image = My.Resources.Resources.help32
        Me.Help_SaveOnExitPictureBox.Location = New System.Drawing.Point(8, 21)
        Me.Help_SaveOnExitPictureBox.Name = "Help_SaveOnExitPictureBox"
        Me.Help_SaveOnExitPictureBox.Size = New System.Drawing.Size(22, 22)
        Me.Help_SaveOnExitPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Help_SaveOnExitPictureBox.TabIndex = 77
        Me.Help_SaveOnExitPictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_SaveOnExitPictureBox, resources.GetString("Help_SaveOnExitPictureBox.ToolTip"))
        '
        'Settings_RefreshOnTypeCheckBox
        '
        Me.Settings_RefreshOnTypeCheckBox.AutoSize = True
        Me.Settings_RefreshOnTypeCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Settings_RefreshOnTypeCheckBox.Location = New System.Drawing.Point(36, 61)
        Me.Settings_RefreshOnTypeCheckBox.Name = "Settings_RefreshOnTypeCheckBox"
        Me.Settings_RefreshOnTypeCheckBox.Size = New System.Drawing.Size(284, 20)
        Me.Settings_RefreshOnTypeCheckBox.TabIndex = 2
        Me.Settings_RefreshOnTypeCheckBox.Text = "Αναζήτηση κατά την πληκτρολόγηση"
        Me.Settings_RefreshOnTypeCheckBox.UseVisualStyleBackColor = True
        '
        'Settings_SaveOnExitCheckBox
        '
        Me.Settings_SaveOnExitCheckBox.AutoSize = True
        Me.Settings_SaveOnExitCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Settings_SaveOnExitCheckBox.Location = New System.Drawing.Point(36, 23)
        Me.Settings_SaveOnExitCheckBox.Name = "Settings_SaveOnExitCheckBox"
        Me.Settings_SaveOnExitCheckBox.Size = New System.Drawing.Size(472, 20)
        Me.Settings_SaveOnExitCheckBox.TabIndex = 0
        Me.Settings_SaveOnExitCheckBox.Text = "Αποθήκευση βάσης δεδομένων από τον χρήστη ή κατά την έξοδο"
        Me.Settings_SaveOnExitCheckBox.UseVisualStyleBackColor = True
        '
        'UsersColumnsTabPage
        '
        Me.UsersColumnsTabPage.Controls.Add(Me.UsersColumnsCheckedListBox)
        Me.UsersColumnsTabPage.Controls.Add(Me.Label1)
        Me.UsersColumnsTabPage.ImageIndex = 0
        Me.UsersColumnsTabPage.Location = New System.Drawing.Point(4, 25)
        Me.UsersColumnsTabPage.Name = "UsersColumnsTabPage"
        Me.UsersColumnsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.UsersColumnsTabPage.Size = New System.Drawing.Size(593, 301)
        Me.UsersColumnsTabPage.TabIndex = 0
        Me.UsersColumnsTabPage.Text = "Στήλες"
        Me.UsersColumnsTabPage.UseVisualStyleBackColor = True
        '
        'UsersColumnsCheckedListBox
        '
        Me.UsersColumnsCheckedListBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UsersColumnsCheckedListBox.FormattingEnabled = True
        Me.UsersColumnsCheckedListBox.Items.AddRange(New Object() {"Επώνυμο (απαιτείται)", "Όνομα (απαιτείται)", "Όνομα πατέρα (απαιτείται)", "ΑΦΜ (απαιτείται)", "ΑΜΚΑ", "ΑΔΤ", "Αρμόδια ΔΟΥ", "Διεύθυνση κατοικίας", "Σταθερό τηλέφωνο", "Κινητό τηλέφωνο", "Email", "IBAN"})
        Me.UsersColumnsCheckedListBox.Location = New System.Drawing.Point(3, 22)
        Me.UsersColumnsCheckedListBox.Name = "UsersColumnsCheckedListBox"
        Me.UsersColumnsCheckedListBox.Size = New System.Drawing.Size(587, 276)
        Me.UsersColumnsCheckedListBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(303, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Επιλέξτε τις στήλες που θέλετε να εμφανίζονται"
        '
        'UsersCategoriesTabPage
        '
        Me.UsersCategoriesTabPage.Controls.Add(Me.UsersCategoriesListBox)
        Me.UsersCategoriesTabPage.Controls.Add(Me.ToolStrip1)
        Me.UsersCategoriesTabPage.ImageIndex = 2
        Me.UsersCategoriesTabPage.Location = New System.Drawing.Point(4, 25)
        Me.UsersCategoriesTabPage.Name = "UsersCategoriesTabPage"
        Me.UsersCategoriesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.UsersCategoriesTabPage.Size = New System.Drawing.Size(593, 301)
        Me.UsersCategoriesTabPage.TabIndex = 2
        Me.UsersCategoriesTabPage.Text = "Ομάδες"
        Me.UsersCategoriesTabPage.UseVisualStyleBackColor = True
        '
        'UsersCategoriesListBox
        '
        Me.UsersCategoriesListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsersCategoriesListBox.FormattingEnabled = True
        Me.UsersCategoriesListBox.ItemHeight = 16
        Me.UsersCategoriesListBox.Location = New System.Drawing.Point(3, 30)
        Me.UsersCategoriesListBox.Name = "UsersCategoriesListBox"
        Me.UsersCategoriesListBox.Size = New System.Drawing.Size(587, 268)
        Me.UsersCategoriesListBox.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersCategoriesAddToolStripButton, Me.UsersCategoriesDeleteToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(587, 27)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'UsersCategoriesAddToolStripButton
        '
        Me.UsersCategoriesAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersCategoriesAddToolStripButton.Image = My.Resources.Resources.add16
        Me.UsersCategoriesAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersCategoriesAddToolStripButton.Name = "UsersCategoriesAddToolStripButton"
        Me.UsersCategoriesAddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UsersCategoriesAddToolStripButton.Text = "ToolStripButton1"
        Me.UsersCategoriesAddToolStripButton.ToolTipText = "Προσθήκη ομάδας"
        '
        'UsersCategoriesDeleteToolStripButton
        '
        Me.UsersCategoriesDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersCategoriesDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.UsersCategoriesDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersCategoriesDeleteToolStripButton.Name = "UsersCategoriesDeleteToolStripButton"
        Me.UsersCategoriesDeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UsersCategoriesDeleteToolStripButton.Text = "ToolStripButton2"
        Me.UsersCategoriesDeleteToolStripButton.ToolTipText = "Διαγραφή ομάδας"
        '
        'CodesTabPage
        '
        Me.CodesTabPage.Controls.Add(Me.Codes_AADEBIGroupBox)
        Me.CodesTabPage.ImageIndex = 3
        Me.CodesTabPage.Location = New System.Drawing.Point(4, 25)
        Me.CodesTabPage.Name = "CodesTabPage"
        Me.CodesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CodesTabPage.Size = New System.Drawing.Size(593, 301)
        Me.CodesTabPage.TabIndex = 3
        Me.CodesTabPage.Text = "Ειδικοί κωδικοί"
        Me.CodesTabPage.UseVisualStyleBackColor = True
        '
        'Codes_AADEBIGroupBox
        '
        Me.Codes_AADEBIGroupBox.Controls.Add(Me.AADEBI_ConnectLinkLabel)
        Me.Codes_AADEBIGroupBox.Controls.Add(Me.Label32)
        Me.Codes_AADEBIGroupBox.Controls.Add(Me.AADEBIPasswordTextBox)
        Me.Codes_AADEBIGroupBox.Controls.Add(Me.AADEBI_UsernameTextBox)
        Me.Codes_AADEBIGroupBox.Controls.Add(Me.Label33)
        Me.Codes_AADEBIGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.Codes_AADEBIGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Codes_AADEBIGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.Codes_AADEBIGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.Codes_AADEBIGroupBox.Name = "Codes_AADEBIGroupBox"
        Me.Codes_AADEBIGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.Codes_AADEBIGroupBox.Size = New System.Drawing.Size(587, 115)
        Me.Codes_AADEBIGroupBox.TabIndex = 1
        Me.Codes_AADEBIGroupBox.TabStop = False
        Me.Codes_AADEBIGroupBox.Text = "Στοιχεία πρόσβασης για άντληση στοιχείων επιχείρησης"
        '
        'AADEBI_ConnectLinkLabel
        '
        Me.AADEBI_ConnectLinkLabel.Location = New System.Drawing.Point(134, 81)
        Me.AADEBI_ConnectLinkLabel.Name = "AADEBI_ConnectLinkLabel"
        Me.AADEBI_ConnectLinkLabel.Size = New System.Drawing.Size(427, 23)
        Me.AADEBI_ConnectLinkLabel.TabIndex = 27
        Me.AADEBI_ConnectLinkLabel.TabStop = True
        Me.AADEBI_ConnectLinkLabel.Text = "Δημιουργία ή Εύρεση στοιχείων πρόσβασης"
        Me.AADEBI_ConnectLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(47, 56)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 21)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "Κωδικός:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AADEBIPasswordTextBox
        '
        Me.AADEBIPasswordTextBox.Location = New System.Drawing.Point(137, 55)
        Me.AADEBIPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AADEBIPasswordTextBox.Name = "AADEBIPasswordTextBox"
        Me.AADEBIPasswordTextBox.Size = New System.Drawing.Size(424, 22)
        Me.AADEBIPasswordTextBox.TabIndex = 1
        '
        'AADEBI_UsernameTextBox
        '
        Me.AADEBI_UsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.AADEBI_UsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AADEBI_UsernameTextBox.Name = "AADEBI_UsernameTextBox"
        Me.AADEBI_UsernameTextBox.Size = New System.Drawing.Size(424, 22)
        Me.AADEBI_UsernameTextBox.TabIndex = 0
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
        'TabsImageList
        '
        Me.TabsImageList.ImageStream = CType(resources.GetObject("TabsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabsImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.TabsImageList.Images.SetKeyName(0, "settings_icons_01_16.png")
        Me.TabsImageList.Images.SetKeyName(1, "ok16.png")
        Me.TabsImageList.Images.SetKeyName(2, "groups16.png")
        Me.TabsImageList.Images.SetKeyName(3, "codes32.png")
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.Location = New System.Drawing.Point(312, 337)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(69, 62)
        Me.Cancel.TabIndex = 14
        '
        'OK
        '
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.Location = New System.Drawing.Point(225, 337)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(69, 62)
        Me.OK.TabIndex = 13
        '
        'Help_AppBarActivationPictureBox
        '
        Me.Help_AppBarActivationPictureBox.Image = My.Resources.Resources.help32
        Me.Help_AppBarActivationPictureBox.Location = New System.Drawing.Point(6, 167)
        Me.Help_AppBarActivationPictureBox.Name = "Help_AppBarActivationPictureBox"
        Me.Help_AppBarActivationPictureBox.Size = New System.Drawing.Size(22, 22)
        Me.Help_AppBarActivationPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Help_AppBarActivationPictureBox.TabIndex = 85
        Me.Help_AppBarActivationPictureBox.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.Help_AppBarActivationPictureBox, "Αν είναι ενεργοποιημένο, το παράθυρο εντολών των υπηρεσιών εμφανίζεται ως μπάρα κα" & _
                "ι όλα τα λοιπά παράθυρα εμφανίζονται αριστερά, χωρίς να επικαλύπτονται.")
        '
        'Settings_AppBarActivationCheckBox
        '
        Me.Settings_AppBarActivationCheckBox.AutoSize = True
        Me.Settings_AppBarActivationCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Settings_AppBarActivationCheckBox.Location = New System.Drawing.Point(36, 169)
        Me.Settings_AppBarActivationCheckBox.Name = "Settings_AppBarActivationCheckBox"
        Me.Settings_AppBarActivationCheckBox.Size = New System.Drawing.Size(391, 20)
        Me.Settings_AppBarActivationCheckBox.TabIndex = 84
        Me.Settings_AppBarActivationCheckBox.Text = "Εμφάνιση παραθύρου εντολών ως μπάρα συστήματος"
        Me.Settings_AppBarActivationCheckBox.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 417)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ρυθμίσεις"
        Me.TabControl1.ResumeLayout(False)
        Me.SettingsTabPage.ResumeLayout(False)
        Me.SettingsTabPage.PerformLayout()
        CType(Me.Help_SeleniumWaitTimePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Settings_SeleniumWaitTimeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Help_AllDataEncryptedPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Help_RefreshOnTypePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Help_SaveOnExitPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UsersColumnsTabPage.ResumeLayout(False)
        Me.UsersColumnsTabPage.PerformLayout()
        Me.UsersCategoriesTabPage.ResumeLayout(False)
        Me.UsersCategoriesTabPage.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.CodesTabPage.ResumeLayout(False)
        Me.Codes_AADEBIGroupBox.ResumeLayout(False)
        Me.Codes_AADEBIGroupBox.PerformLayout()
        CType(Me.Help_AppBarActivationPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents UsersColumnsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents UsersColumnsCheckedListBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabsImageList As System.Windows.Forms.ImageList
    Friend WithEvents SettingsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Settings_SaveOnExitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Settings_RefreshOnTypeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UsersCategoriesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents UsersCategoriesListBox As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents UsersCategoriesAddToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UsersCategoriesDeleteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Settings_AllDataEncryptedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Help_AllDataEncryptedPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Help_RefreshOnTypePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Help_SaveOnExitPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents CodesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Codes_AADEBIGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents AADEBIPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AADEBI_UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Settings_SeleniumWaitTimeLabel As System.Windows.Forms.Label
    Friend WithEvents Help_SeleniumWaitTimePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Settings_SeleniumWaitTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents AADEBI_ConnectLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Help_AppBarActivationPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Settings_AppBarActivationCheckBox As System.Windows.Forms.CheckBox
End Class
