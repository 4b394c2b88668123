<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeatInvoices_Edit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HeatInvoices_Edit))
        Me.InvoiceInfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.HeatInvoiceInfo_InvoiceNumberTextBox = New System.Windows.Forms.TextBox()
        Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.HeatInvoiceInfo_InvoiceMoneyLabel = New System.Windows.Forms.Label()
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.HeatInvoiceInfo_InvoiceDateDateLabel = New System.Windows.Forms.Label()
        Me.HeatInvoiceInfo_InvoiceNumberLabel = New System.Windows.Forms.Label()
        Me.CompaniesGroupBox = New System.Windows.Forms.GroupBox()
        Me.CompaniesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CompaniesToolStrip = New System.Windows.Forms.ToolStrip()
        Me.CompanyNameToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CompanyAFMToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.CompanyEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoiceGeneral_GroupBox = New System.Windows.Forms.GroupBox()
        Me.HeatInvoiceGeneral_ClientAFMTextBox = New System.Windows.Forms.TextBox()
        Me.HeatInvoiceGeneral_ClientAFMLabel = New System.Windows.Forms.Label()
        Me.HeatInvoiceGeneral_ClientNameButton = New System.Windows.Forms.Button()
        Me.HeatInvoiceGeneral_ClientNameTextBox = New System.Windows.Forms.TextBox()
        Me.HeatInvoiceGeneral_YearComboBox = New System.Windows.Forms.ComboBox()
        Me.HeatInvoiceGeneral_ClientNameLabel = New System.Windows.Forms.Label()
        Me.HeatInvoiceGeneral_YearLabel = New System.Windows.Forms.Label()
        Me.HeatInvoiceInfo_IsKoinoxristaCheckBox = New System.Windows.Forms.CheckBox()
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox = New System.Windows.Forms.TextBox()
        Me.HeatInvoiceInfo_KoinoxristaInvoiceTextBox = New System.Windows.Forms.TextBox()
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel = New System.Windows.Forms.Label()
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel = New System.Windows.Forms.Label()
        Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel = New System.Windows.Forms.Label()
        Me.HeatInvoiceInfo_IsDoneCheckBox = New System.Windows.Forms.CheckBox()
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox = New System.Windows.Forms.GroupBox()
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox = New System.Windows.Forms.PictureBox()
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip = New System.Windows.Forms.ToolStrip()
        Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HeatInvoiceInfo_InsideFolderAlertPictureBox = New System.Windows.Forms.PictureBox()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.HeatIncoiceToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.InvoiceInfoGroupBox.SuspendLayout()
        CType(Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CompaniesGroupBox.SuspendLayout()
        Me.CompaniesToolStrip.SuspendLayout()
        Me.HeatInvoiceGeneral_GroupBox.SuspendLayout()
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.SuspendLayout()
        CType(Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.SuspendLayout()
        CType(Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.SuspendLayout()
        CType(Me.HeatInvoiceInfo_InsideFolderAlertPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InvoiceInfoGroupBox
        '
        Me.InvoiceInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_InvoiceNumberTextBox)
        Me.InvoiceInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown)
        Me.InvoiceInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_InvoiceMoneyLabel)
        Me.InvoiceInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_InvoiceDateDateTimePicker)
        Me.InvoiceInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_InvoiceDateDateLabel)
        Me.InvoiceInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_InvoiceNumberLabel)
        Me.InvoiceInfoGroupBox.Location = New System.Drawing.Point(429, 12)
        Me.InvoiceInfoGroupBox.Name = "InvoiceInfoGroupBox"
        Me.InvoiceInfoGroupBox.Size = New System.Drawing.Size(408, 132)
        Me.InvoiceInfoGroupBox.TabIndex = 1
        Me.InvoiceInfoGroupBox.TabStop = False
        Me.InvoiceInfoGroupBox.Text = "Στοιχεία τιμολογίου"
        '
        'HeatInvoiceInfo_InvoiceNumberTextBox
        '
        Me.HeatInvoiceInfo_InvoiceNumberTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HeatInvoiceInfo_InvoiceNumberTextBox.Location = New System.Drawing.Point(201, 32)
        Me.HeatInvoiceInfo_InvoiceNumberTextBox.Name = "HeatInvoiceInfo_InvoiceNumberTextBox"
        Me.HeatInvoiceInfo_InvoiceNumberTextBox.Size = New System.Drawing.Size(200, 22)
        Me.HeatInvoiceInfo_InvoiceNumberTextBox.TabIndex = 0
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_InvoiceNumberTextBox, "Ο αριθμός παραστατικού, όπως αναγράφεται στον λογαριασμό (συνήθως ξξεκινάει με Λ" &
        "ΦΑ)")
        '
        'HeatInvoiceInfo_InvoiceMoneyNumericUpDown
        '
        Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.DecimalPlaces = 2
        Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Location = New System.Drawing.Point(202, 93)
        Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Name = "HeatInvoiceInfo_InvoiceMoneyNumericUpDown"
        Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Size = New System.Drawing.Size(82, 22)
        Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.TabIndex = 2
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown, "Το ποσό του παραστατικού.")
        '
        'HeatInvoiceInfo_InvoiceMoneyLabel
        '
        Me.HeatInvoiceInfo_InvoiceMoneyLabel.Location = New System.Drawing.Point(7, 93)
        Me.HeatInvoiceInfo_InvoiceMoneyLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceInfo_InvoiceMoneyLabel.Name = "HeatInvoiceInfo_InvoiceMoneyLabel"
        Me.HeatInvoiceInfo_InvoiceMoneyLabel.Size = New System.Drawing.Size(187, 21)
        Me.HeatInvoiceInfo_InvoiceMoneyLabel.TabIndex = 73
        Me.HeatInvoiceInfo_InvoiceMoneyLabel.Text = "Ποσό παραστατικού:"
        Me.HeatInvoiceInfo_InvoiceMoneyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeatInvoiceInfo_InvoiceDateDateTimePicker
        '
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker.Location = New System.Drawing.Point(202, 64)
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker.Name = "HeatInvoiceInfo_InvoiceDateDateTimePicker"
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker.Size = New System.Drawing.Size(120, 22)
        Me.HeatInvoiceInfo_InvoiceDateDateTimePicker.TabIndex = 1
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_InvoiceDateDateTimePicker, "Η ημερομηνία έκδοσης του λογαριασμού.")
        '
        'HeatInvoiceInfo_InvoiceDateDateLabel
        '
        Me.HeatInvoiceInfo_InvoiceDateDateLabel.Location = New System.Drawing.Point(7, 64)
        Me.HeatInvoiceInfo_InvoiceDateDateLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceInfo_InvoiceDateDateLabel.Name = "HeatInvoiceInfo_InvoiceDateDateLabel"
        Me.HeatInvoiceInfo_InvoiceDateDateLabel.Size = New System.Drawing.Size(187, 21)
        Me.HeatInvoiceInfo_InvoiceDateDateLabel.TabIndex = 59
        Me.HeatInvoiceInfo_InvoiceDateDateLabel.Text = "Ημερ/νία παραστατικού:"
        Me.HeatInvoiceInfo_InvoiceDateDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeatInvoiceInfo_InvoiceNumberLabel
        '
        Me.HeatInvoiceInfo_InvoiceNumberLabel.Location = New System.Drawing.Point(7, 32)
        Me.HeatInvoiceInfo_InvoiceNumberLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceInfo_InvoiceNumberLabel.Name = "HeatInvoiceInfo_InvoiceNumberLabel"
        Me.HeatInvoiceInfo_InvoiceNumberLabel.Size = New System.Drawing.Size(187, 21)
        Me.HeatInvoiceInfo_InvoiceNumberLabel.TabIndex = 56
        Me.HeatInvoiceInfo_InvoiceNumberLabel.Text = "Αριθμός παραστατικού:"
        Me.HeatInvoiceInfo_InvoiceNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CompaniesGroupBox
        '
        Me.CompaniesGroupBox.Controls.Add(Me.CompaniesListView)
        Me.CompaniesGroupBox.Controls.Add(Me.CompaniesToolStrip)
        Me.CompaniesGroupBox.Location = New System.Drawing.Point(12, 150)
        Me.CompaniesGroupBox.Name = "CompaniesGroupBox"
        Me.CompaniesGroupBox.Size = New System.Drawing.Size(411, 193)
        Me.CompaniesGroupBox.TabIndex = 2
        Me.CompaniesGroupBox.TabStop = False
        Me.CompaniesGroupBox.Text = "Εταιρίες παροχής"
        '
        'CompaniesListView
        '
        Me.CompaniesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.CompaniesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CompaniesListView.FullRowSelect = True
        Me.CompaniesListView.GridLines = True
        Me.CompaniesListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.CompaniesListView.HideSelection = False
        Me.CompaniesListView.Location = New System.Drawing.Point(3, 18)
        Me.CompaniesListView.Name = "CompaniesListView"
        Me.CompaniesListView.Size = New System.Drawing.Size(405, 145)
        Me.CompaniesListView.TabIndex = 0
        Me.CompaniesListView.UseCompatibleStateImageBehavior = False
        Me.CompaniesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Όνομα"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ΑΦΜ"
        '
        'CompaniesToolStrip
        '
        Me.CompaniesToolStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CompaniesToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CompaniesToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompanyNameToolStripTextBox, Me.ToolStripSeparator1, Me.CompanyAFMToolStripTextBox, Me.CompanyEditToolStripButton})
        Me.CompaniesToolStrip.Location = New System.Drawing.Point(3, 163)
        Me.CompaniesToolStrip.Name = "CompaniesToolStrip"
        Me.CompaniesToolStrip.Size = New System.Drawing.Size(405, 27)
        Me.CompaniesToolStrip.TabIndex = 1
        Me.CompaniesToolStrip.Text = "ToolStrip1"
        '
        'CompanyNameToolStripTextBox
        '
        Me.CompanyNameToolStripTextBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CompanyNameToolStripTextBox.Name = "CompanyNameToolStripTextBox"
        Me.CompanyNameToolStripTextBox.Size = New System.Drawing.Size(200, 27)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'CompanyAFMToolStripTextBox
        '
        Me.CompanyAFMToolStripTextBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CompanyAFMToolStripTextBox.Name = "CompanyAFMToolStripTextBox"
        Me.CompanyAFMToolStripTextBox.Size = New System.Drawing.Size(100, 27)
        '
        'CompanyEditToolStripButton
        '
        Me.CompanyEditToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CompanyEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CompanyEditToolStripButton.Image = My.Resources.Resources.edit16
        Me.CompanyEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CompanyEditToolStripButton.Name = "CompanyEditToolStripButton"
        Me.CompanyEditToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.CompanyEditToolStripButton.Text = "ToolStripButton1"
        Me.CompanyEditToolStripButton.ToolTipText = "Επεξεργασία λίστας εταιριών παροχής"
        '
        'HeatInvoiceGeneral_GroupBox
        '
        Me.HeatInvoiceGeneral_GroupBox.Controls.Add(Me.HeatInvoiceGeneral_ClientAFMTextBox)
        Me.HeatInvoiceGeneral_GroupBox.Controls.Add(Me.HeatInvoiceGeneral_ClientAFMLabel)
        Me.HeatInvoiceGeneral_GroupBox.Controls.Add(Me.HeatInvoiceGeneral_ClientNameButton)
        Me.HeatInvoiceGeneral_GroupBox.Controls.Add(Me.HeatInvoiceGeneral_ClientNameTextBox)
        Me.HeatInvoiceGeneral_GroupBox.Controls.Add(Me.HeatInvoiceGeneral_YearComboBox)
        Me.HeatInvoiceGeneral_GroupBox.Controls.Add(Me.HeatInvoiceGeneral_ClientNameLabel)
        Me.HeatInvoiceGeneral_GroupBox.Controls.Add(Me.HeatInvoiceGeneral_YearLabel)
        Me.HeatInvoiceGeneral_GroupBox.Location = New System.Drawing.Point(12, 12)
        Me.HeatInvoiceGeneral_GroupBox.Name = "HeatInvoiceGeneral_GroupBox"
        Me.HeatInvoiceGeneral_GroupBox.Size = New System.Drawing.Size(408, 132)
        Me.HeatInvoiceGeneral_GroupBox.TabIndex = 3
        Me.HeatInvoiceGeneral_GroupBox.TabStop = False
        Me.HeatInvoiceGeneral_GroupBox.Text = "Γενικά"
        '
        'HeatInvoiceGeneral_ClientAFMTextBox
        '
        Me.HeatInvoiceGeneral_ClientAFMTextBox.Location = New System.Drawing.Point(162, 63)
        Me.HeatInvoiceGeneral_ClientAFMTextBox.MaxLength = 9
        Me.HeatInvoiceGeneral_ClientAFMTextBox.Name = "HeatInvoiceGeneral_ClientAFMTextBox"
        Me.HeatInvoiceGeneral_ClientAFMTextBox.Size = New System.Drawing.Size(84, 22)
        Me.HeatInvoiceGeneral_ClientAFMTextBox.TabIndex = 1
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceGeneral_ClientAFMTextBox, "Γράψτε το ΑΦΜ και το όνομα θα συμπληρωθεί αυτόματα ή αναζητήστε τον χρήστη από το" &
        " πλήκτρο δεξιά.")
        '
        'HeatInvoiceGeneral_ClientAFMLabel
        '
        Me.HeatInvoiceGeneral_ClientAFMLabel.Location = New System.Drawing.Point(7, 64)
        Me.HeatInvoiceGeneral_ClientAFMLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceGeneral_ClientAFMLabel.Name = "HeatInvoiceGeneral_ClientAFMLabel"
        Me.HeatInvoiceGeneral_ClientAFMLabel.Size = New System.Drawing.Size(148, 21)
        Me.HeatInvoiceGeneral_ClientAFMLabel.TabIndex = 76
        Me.HeatInvoiceGeneral_ClientAFMLabel.Text = "ΑΦΜ:"
        Me.HeatInvoiceGeneral_ClientAFMLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeatInvoiceGeneral_ClientNameButton
        '
        Me.HeatInvoiceGeneral_ClientNameButton.Image = My.Resources.Resources.searchservice16
        Me.HeatInvoiceGeneral_ClientNameButton.Location = New System.Drawing.Point(252, 63)
        Me.HeatInvoiceGeneral_ClientNameButton.Name = "HeatInvoiceGeneral_ClientNameButton"
        Me.HeatInvoiceGeneral_ClientNameButton.Size = New System.Drawing.Size(23, 23)
        Me.HeatInvoiceGeneral_ClientNameButton.TabIndex = 2
        Me.HeatInvoiceGeneral_ClientNameButton.UseVisualStyleBackColor = True
        '
        'HeatInvoiceGeneral_ClientNameTextBox
        '
        Me.HeatInvoiceGeneral_ClientNameTextBox.Location = New System.Drawing.Point(162, 92)
        Me.HeatInvoiceGeneral_ClientNameTextBox.Name = "HeatInvoiceGeneral_ClientNameTextBox"
        Me.HeatInvoiceGeneral_ClientNameTextBox.ReadOnly = True
        Me.HeatInvoiceGeneral_ClientNameTextBox.Size = New System.Drawing.Size(208, 22)
        Me.HeatInvoiceGeneral_ClientNameTextBox.TabIndex = 3
        '
        'HeatInvoiceGeneral_YearComboBox
        '
        Me.HeatInvoiceGeneral_YearComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.HeatInvoiceGeneral_YearComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.HeatInvoiceGeneral_YearComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HeatInvoiceGeneral_YearComboBox.FormattingEnabled = True
        Me.HeatInvoiceGeneral_YearComboBox.Items.AddRange(New Object() {"ΑΓΟΡΙ", "ΚΟΡΙΤΣΙ"})
        Me.HeatInvoiceGeneral_YearComboBox.Location = New System.Drawing.Point(161, 32)
        Me.HeatInvoiceGeneral_YearComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.HeatInvoiceGeneral_YearComboBox.Name = "HeatInvoiceGeneral_YearComboBox"
        Me.HeatInvoiceGeneral_YearComboBox.Size = New System.Drawing.Size(85, 24)
        Me.HeatInvoiceGeneral_YearComboBox.TabIndex = 0
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceGeneral_YearComboBox, "Το έτος αναφοράς (έναρξης των αιτήσεων)")
        '
        'HeatInvoiceGeneral_ClientNameLabel
        '
        Me.HeatInvoiceGeneral_ClientNameLabel.Location = New System.Drawing.Point(7, 93)
        Me.HeatInvoiceGeneral_ClientNameLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceGeneral_ClientNameLabel.Name = "HeatInvoiceGeneral_ClientNameLabel"
        Me.HeatInvoiceGeneral_ClientNameLabel.Size = New System.Drawing.Size(148, 21)
        Me.HeatInvoiceGeneral_ClientNameLabel.TabIndex = 58
        Me.HeatInvoiceGeneral_ClientNameLabel.Text = "Όνομα:"
        Me.HeatInvoiceGeneral_ClientNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeatInvoiceGeneral_YearLabel
        '
        Me.HeatInvoiceGeneral_YearLabel.Location = New System.Drawing.Point(7, 32)
        Me.HeatInvoiceGeneral_YearLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceGeneral_YearLabel.Name = "HeatInvoiceGeneral_YearLabel"
        Me.HeatInvoiceGeneral_YearLabel.Size = New System.Drawing.Size(148, 21)
        Me.HeatInvoiceGeneral_YearLabel.TabIndex = 56
        Me.HeatInvoiceGeneral_YearLabel.Text = "Έτος αίτησης:"
        Me.HeatInvoiceGeneral_YearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeatInvoiceInfo_IsKoinoxristaCheckBox
        '
        Me.HeatInvoiceInfo_IsKoinoxristaCheckBox.AutoSize = True
        Me.HeatInvoiceInfo_IsKoinoxristaCheckBox.Location = New System.Drawing.Point(429, 150)
        Me.HeatInvoiceInfo_IsKoinoxristaCheckBox.Name = "HeatInvoiceInfo_IsKoinoxristaCheckBox"
        Me.HeatInvoiceInfo_IsKoinoxristaCheckBox.Size = New System.Drawing.Size(152, 20)
        Me.HeatInvoiceInfo_IsKoinoxristaCheckBox.TabIndex = 0
        Me.HeatInvoiceInfo_IsKoinoxristaCheckBox.Text = "Κοινόχρηστη δαπάνη"
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_IsKoinoxristaCheckBox, "Επιλέξτε αν πρόκειται για λογαριασμό που κατανέμεται σε κοινόχρηστα.")
        Me.HeatInvoiceInfo_IsKoinoxristaCheckBox.UseVisualStyleBackColor = True
        '
        'HeatInvoiceInfo_KoinoxristaInfoGroupBox
        '
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_KoinoxristaInvoiceTextBox)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Controls.Add(Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Location = New System.Drawing.Point(429, 176)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Name = "HeatInvoiceInfo_KoinoxristaInfoGroupBox"
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Size = New System.Drawing.Size(408, 132)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.TabIndex = 5
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.TabStop = False
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.Text = "Στοιχεία κοινοχρήστων"
        '
        'HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox
        '
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.Location = New System.Drawing.Point(202, 60)
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.MaxLength = 9
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.Name = "HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox"
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.Size = New System.Drawing.Size(72, 22)
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.TabIndex = 1
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox, "Ο ΑΦΜ του διαχειριστή που δήλωσε στην πλατφόρμα την κατανομή διαμερισμάτων.")
        '
        'HeatInvoiceInfo_KoinoxristaInvoiceTextBox
        '
        Me.HeatInvoiceInfo_KoinoxristaInvoiceTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HeatInvoiceInfo_KoinoxristaInvoiceTextBox.Location = New System.Drawing.Point(202, 32)
        Me.HeatInvoiceInfo_KoinoxristaInvoiceTextBox.Name = "HeatInvoiceInfo_KoinoxristaInvoiceTextBox"
        Me.HeatInvoiceInfo_KoinoxristaInvoiceTextBox.Size = New System.Drawing.Size(200, 22)
        Me.HeatInvoiceInfo_KoinoxristaInvoiceTextBox.TabIndex = 0
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_KoinoxristaInvoiceTextBox, "Ο αριθμός παραστατικού κοινοχρήστων ή της απόδειξης κοινοχρήστων.")
        '
        'HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown
        '
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.DecimalPlaces = 2
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Location = New System.Drawing.Point(202, 93)
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Name = "HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown"
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Size = New System.Drawing.Size(72, 22)
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.TabIndex = 2
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown, "Το ποσό που πλήρωσε το διαμέρισμα.")
        '
        'HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel
        '
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel.Location = New System.Drawing.Point(7, 93)
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel.Name = "HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel"
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel.Size = New System.Drawing.Size(187, 21)
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel.TabIndex = 73
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel.Text = "Ποσό επιμερισμού:"
        Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel
        '
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel.Location = New System.Drawing.Point(8, 61)
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel.Name = "HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel"
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel.Size = New System.Drawing.Size(187, 21)
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel.TabIndex = 59
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel.Text = "ΑΦΜ διαχειριστή:"
        Me.HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeatInvoiceInfo_KoinoxristaInvoiceLabel
        '
        Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel.Location = New System.Drawing.Point(7, 32)
        Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel.Name = "HeatInvoiceInfo_KoinoxristaInvoiceLabel"
        Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel.Size = New System.Drawing.Size(187, 21)
        Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel.TabIndex = 56
        Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel.Text = "Αριθμός παραστατικού:"
        Me.HeatInvoiceInfo_KoinoxristaInvoiceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeatInvoiceInfo_IsDoneCheckBox
        '
        Me.HeatInvoiceInfo_IsDoneCheckBox.AutoSize = True
        Me.HeatInvoiceInfo_IsDoneCheckBox.Location = New System.Drawing.Point(429, 319)
        Me.HeatInvoiceInfo_IsDoneCheckBox.Name = "HeatInvoiceInfo_IsDoneCheckBox"
        Me.HeatInvoiceInfo_IsDoneCheckBox.Size = New System.Drawing.Size(132, 20)
        Me.HeatInvoiceInfo_IsDoneCheckBox.TabIndex = 1
        Me.HeatInvoiceInfo_IsDoneCheckBox.Text = "Έχει καταχωρηθεί"
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_IsDoneCheckBox, "Επιλέξτε αν το παραστατικό έχει σταλεί στην πλατφόρμα myΘέρμανση.")
        Me.HeatInvoiceInfo_IsDoneCheckBox.UseVisualStyleBackColor = True
        '
        'HeatInvoiceInfo_InvoiceAttachmentGroupBox
        '
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.Controls.Add(Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox)
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.Controls.Add(Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip)
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.Location = New System.Drawing.Point(843, 12)
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.Name = "HeatInvoiceInfo_InvoiceAttachmentGroupBox"
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.Size = New System.Drawing.Size(200, 331)
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.TabIndex = 6
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.TabStop = False
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.Text = "Αρχείο παραστατικού"
        '
        'HeatInvoiceInfo_InvoiceAttachmentPictureBox
        '
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox.Location = New System.Drawing.Point(3, 47)
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox.Name = "HeatInvoiceInfo_InvoiceAttachmentPictureBox"
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox.Size = New System.Drawing.Size(194, 281)
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox.TabIndex = 77
        Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox.TabStop = False
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox, "Πατήστε για άνοιγμα του αρχείου με το προεπιλεγμένο πρόγραμμα.")
        '
        'HeatInvoiceInfo_InvoiceAttachmentToolStrip
        '
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton, Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton, Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton, Me.ToolStripSeparator2, Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton, Me.HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox})
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.Name = "HeatInvoiceInfo_InvoiceAttachmentToolStrip"
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.Size = New System.Drawing.Size(194, 29)
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.TabIndex = 76
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.Text = "ToolStrip1"
        '
        'HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton
        '
        Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton.Image = My.Resources.Resources.browse16
        Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton.Name = "HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton"
        Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton.Size = New System.Drawing.Size(29, 26)
        Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton.ToolTipText = "Εύρεση αρχείου"
        '
        'HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton
        '
        Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.Image = My.Resources.Resources.copy16
        Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.Name = "HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton"
        Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.Size = New System.Drawing.Size(29, 26)
        Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.ToolTipText = "Αντιγραφή στον φάκελο της εφαρμογής"
        '
        'HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton
        '
        Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton.Name = "HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton"
        Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton.Size = New System.Drawing.Size(29, 26)
        Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton.Text = "ToolStripButton2"
        Me.HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton.ToolTipText = "Διαγραφή αρχείου"
        '
        'HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton
        '
        Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton.Image = My.Resources.Resources.openfile32
        Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton.Name = "HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton"
        Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton.Size = New System.Drawing.Size(29, 26)
        Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton.ToolTipText = "Άνοιγμα αρχείου παραστατικού στον Explorer"
        '
        'HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox
        '
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Name = "HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox"
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Size = New System.Drawing.Size(100, 27)
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'HeatInvoiceInfo_InsideFolderAlertPictureBox
        '
        Me.HeatInvoiceInfo_InsideFolderAlertPictureBox.Image = My.Resources.Resources.ok16
        Me.HeatInvoiceInfo_InsideFolderAlertPictureBox.Location = New System.Drawing.Point(1016, 346)
        Me.HeatInvoiceInfo_InsideFolderAlertPictureBox.Name = "HeatInvoiceInfo_InsideFolderAlertPictureBox"
        Me.HeatInvoiceInfo_InsideFolderAlertPictureBox.Size = New System.Drawing.Size(24, 24)
        Me.HeatInvoiceInfo_InsideFolderAlertPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.HeatInvoiceInfo_InsideFolderAlertPictureBox.TabIndex = 78
        Me.HeatInvoiceInfo_InsideFolderAlertPictureBox.TabStop = False
        Me.HeatIncoiceToolTip.SetToolTip(Me.HeatInvoiceInfo_InsideFolderAlertPictureBox, "Αρχείο από εσωτερικό φάκελο.")
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.Location = New System.Drawing.Point(535, 372)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(69, 62)
        Me.Cancel.TabIndex = 3
        '
        'OK
        '
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.Location = New System.Drawing.Point(449, 372)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(69, 62)
        Me.OK.TabIndex = 2
        '
        'HeatInvoices_Edit
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(1053, 446)
        Me.Controls.Add(Me.HeatInvoiceInfo_InsideFolderAlertPictureBox)
        Me.Controls.Add(Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox)
        Me.Controls.Add(Me.HeatInvoiceInfo_IsDoneCheckBox)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox)
        Me.Controls.Add(Me.HeatInvoiceInfo_IsKoinoxristaCheckBox)
        Me.Controls.Add(Me.HeatInvoiceGeneral_GroupBox)
        Me.Controls.Add(Me.CompaniesGroupBox)
        Me.Controls.Add(Me.InvoiceInfoGroupBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HeatInvoices_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HeatInvoices_Edit"
        Me.InvoiceInfoGroupBox.ResumeLayout(False)
        Me.InvoiceInfoGroupBox.PerformLayout()
        CType(Me.HeatInvoiceInfo_InvoiceMoneyNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CompaniesGroupBox.ResumeLayout(False)
        Me.CompaniesGroupBox.PerformLayout()
        Me.CompaniesToolStrip.ResumeLayout(False)
        Me.CompaniesToolStrip.PerformLayout()
        Me.HeatInvoiceGeneral_GroupBox.ResumeLayout(False)
        Me.HeatInvoiceGeneral_GroupBox.PerformLayout()
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.ResumeLayout(False)
        Me.HeatInvoiceInfo_KoinoxristaInfoGroupBox.PerformLayout()
        CType(Me.HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.ResumeLayout(False)
        Me.HeatInvoiceInfo_InvoiceAttachmentGroupBox.PerformLayout()
        CType(Me.HeatInvoiceInfo_InvoiceAttachmentPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.ResumeLayout(False)
        Me.HeatInvoiceInfo_InvoiceAttachmentToolStrip.PerformLayout()
        CType(Me.HeatInvoiceInfo_InsideFolderAlertPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InvoiceInfoGroupBox As GroupBox
    Friend WithEvents HeatInvoiceInfo_InvoiceDateDateTimePicker As DateTimePicker
    Friend WithEvents HeatInvoiceInfo_InvoiceDateDateLabel As Label
    Friend WithEvents HeatInvoiceInfo_InvoiceNumberLabel As Label
    Friend WithEvents CompaniesGroupBox As GroupBox
    Friend WithEvents CompaniesListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents CompaniesToolStrip As ToolStrip
    Friend WithEvents CompanyNameToolStripTextBox As ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents CompanyAFMToolStripTextBox As ToolStripTextBox
    Friend WithEvents HeatInvoiceGeneral_GroupBox As GroupBox
    Friend WithEvents HeatInvoiceGeneral_YearComboBox As ComboBox
    Friend WithEvents HeatInvoiceGeneral_ClientNameLabel As Label
    Friend WithEvents HeatInvoiceGeneral_YearLabel As Label
    Friend WithEvents HeatInvoiceInfo_InvoiceNumberTextBox As TextBox
    Friend WithEvents HeatInvoiceInfo_InvoiceMoneyNumericUpDown As NumericUpDown
    Friend WithEvents HeatInvoiceInfo_InvoiceMoneyLabel As Label
    Friend WithEvents HeatInvoiceInfo_IsKoinoxristaCheckBox As CheckBox
    Friend WithEvents HeatInvoiceInfo_KoinoxristaInfoGroupBox As GroupBox
    Friend WithEvents HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox As TextBox
    Friend WithEvents HeatInvoiceInfo_KoinoxristaInvoiceTextBox As TextBox
    Friend WithEvents HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown As NumericUpDown
    Friend WithEvents HeatInvoiceInfo_KoinoxristaDiamerismaMoneyLabel As Label
    Friend WithEvents HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiLabel As Label
    Friend WithEvents HeatInvoiceInfo_KoinoxristaInvoiceLabel As Label
    Friend WithEvents Cancel As Button
    Friend WithEvents OK As Button
    Friend WithEvents HeatInvoiceInfo_IsDoneCheckBox As CheckBox
    Friend WithEvents HeatInvoiceGeneral_ClientNameTextBox As TextBox
    Friend WithEvents HeatInvoiceGeneral_ClientNameButton As Button
    Friend WithEvents CompanyEditToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoiceGeneral_ClientAFMTextBox As TextBox
    Friend WithEvents HeatInvoiceGeneral_ClientAFMLabel As Label
    Friend WithEvents HeatInvoiceInfo_InvoiceAttachmentGroupBox As GroupBox
    Friend WithEvents HeatInvoiceInfo_InvoiceAttachmentToolStrip As ToolStrip
    Friend WithEvents HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoiceInfo_InvoiceAttachmentPictureBox As PictureBox
    Friend WithEvents HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox As ToolStripTextBox
    Friend WithEvents HeatInvoiceInfo_InsideFolderAlertPictureBox As PictureBox
    Friend WithEvents HeatIncoiceToolTip As ToolTip
    Friend WithEvents HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
End Class
