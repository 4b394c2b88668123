<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MTF5_CommandCenter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MTF5_CommandCenter))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.FirefoxMTFToolStrip = New System.Windows.Forms.ToolStrip()
        Me.EditClientInfoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ChangeClientToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ChangeUser_SelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ServiceHelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReloadCommandsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ReloadWebpageToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportErrorToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ResetWindowToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.InfoListView = New System.Windows.Forms.ListView()
        Me.InfoColumnHeader = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.InfoImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.LoginCredentialsPictureBox = New System.Windows.Forms.PictureBox()
        Me.CredentialsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ShowOnlyCommandsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CredentialsOptionsToolStripSplitButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.CredentialsOptions_EnterUsernameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CredentialsOptions_CopyUsernameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CredentialsOptions_CopyPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TotalCommandsToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CommandsDataGridView = New System.Windows.Forms.DataGridView()
        Me.ImageColumn = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ButtonColumn = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.InfoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.OtherInfoTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.HelpRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.CommandsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.CommandsToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.FirefoxMTFToolStrip.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.LoginCredentialsPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CredentialsToolStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.CommandsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirefoxMTFToolStrip
        '
        Me.FirefoxMTFToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.FirefoxMTFToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditClientInfoToolStripButton, Me.ChangeClientToolStripDropDownButton, Me.ToolStripSeparator2, Me.ServiceHelpToolStripButton, Me.ToolStripSeparator4, Me.ReloadCommandsToolStripButton, Me.ReloadWebpageToolStripButton, Me.ToolStripSeparator5, Me.ReportErrorToolStripButton, Me.ResetWindowToolStripButton})
        Me.FirefoxMTFToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.FirefoxMTFToolStrip.Name = "FirefoxMTFToolStrip"
        Me.FirefoxMTFToolStrip.Size = New System.Drawing.Size(392, 39)
        Me.FirefoxMTFToolStrip.TabIndex = 3
        Me.FirefoxMTFToolStrip.Text = "ToolStrip1"
        '
        'EditClientInfoToolStripButton
        '
        Me.EditClientInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditClientInfoToolStripButton.Image = My.Resources.Resources.accountant16
        Me.EditClientInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditClientInfoToolStripButton.Name = "EditClientInfoToolStripButton"
        Me.EditClientInfoToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.EditClientInfoToolStripButton.Text = "ToolStripButton1"
        Me.EditClientInfoToolStripButton.ToolTipText = "Επεξεργασία στοιχείων"
        '
        'ChangeClientToolStripDropDownButton
        '
        Me.ChangeClientToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ChangeClientToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeUser_SelectToolStripMenuItem, Me.ToolStripSeparator1})
        Me.ChangeClientToolStripDropDownButton.Image = My.Resources.Resources.userchange32
        Me.ChangeClientToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ChangeClientToolStripDropDownButton.Name = "ChangeClientToolStripDropDownButton"
        Me.ChangeClientToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.ChangeClientToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.ChangeClientToolStripDropDownButton.ToolTipText = "Επιλογή ενεργού χρήστη"
        '
        'ChangeUser_SelectToolStripMenuItem
        '
        Me.ChangeUser_SelectToolStripMenuItem.Image = My.Resources.Resources.addclient32
        Me.ChangeUser_SelectToolStripMenuItem.Name = "ChangeUser_SelectToolStripMenuItem"
        Me.ChangeUser_SelectToolStripMenuItem.Size = New System.Drawing.Size(236, 38)
        Me.ChangeUser_SelectToolStripMenuItem.Text = "Προσθήκη χρήστη"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(233, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ServiceHelpToolStripButton
        '
        Me.ServiceHelpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ServiceHelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ServiceHelpToolStripButton.Image = My.Resources.Resources.help32
        Me.ServiceHelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ServiceHelpToolStripButton.Name = "ServiceHelpToolStripButton"
        Me.ServiceHelpToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ServiceHelpToolStripButton.Text = "ToolStripButton1"
        Me.ServiceHelpToolStripButton.ToolTipText = "Πληροφορίες για την υπηρεσία."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'ReloadCommandsToolStripButton
        '
        Me.ReloadCommandsToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReloadCommandsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReloadCommandsToolStripButton.Image = My.Resources.Resources.refreshcommands32
        Me.ReloadCommandsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ReloadCommandsToolStripButton.Name = "ReloadCommandsToolStripButton"
        Me.ReloadCommandsToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ReloadCommandsToolStripButton.Text = "ToolStripButton1"
        Me.ReloadCommandsToolStripButton.ToolTipText = "Επαναφόρτωση εντολών"
        '
        'ReloadWebpageToolStripButton
        '
        Me.ReloadWebpageToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReloadWebpageToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReloadWebpageToolStripButton.Image = My.Resources.Resources.refresh32
        Me.ReloadWebpageToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ReloadWebpageToolStripButton.Name = "ReloadWebpageToolStripButton"
        Me.ReloadWebpageToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ReloadWebpageToolStripButton.Text = "ToolStripButton1"
        Me.ReloadWebpageToolStripButton.ToolTipText = "Επαναφόρτωση σελίδας"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'ReportErrorToolStripButton
        '
        Me.ReportErrorToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportErrorToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportErrorToolStripButton.Image = My.Resources.Resources.error32
        Me.ReportErrorToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ReportErrorToolStripButton.Name = "ReportErrorToolStripButton"
        Me.ReportErrorToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ReportErrorToolStripButton.Text = "ToolStripButton1"
        Me.ReportErrorToolStripButton.ToolTipText = "Αποστολή ενημέρωσης για λάθος στην υπηρεσία"
        '
        'ResetWindowToolStripButton
        '
        Me.ResetWindowToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ResetWindowToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResetWindowToolStripButton.Image = My.Resources.Resources.windowresize32
        Me.ResetWindowToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResetWindowToolStripButton.Name = "ResetWindowToolStripButton"
        Me.ResetWindowToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ResetWindowToolStripButton.Text = "ToolStripButton1"
        Me.ResetWindowToolStripButton.ToolTipText = "Αρχικοποίηση διαστάσεων παραθύρου"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.InfoListView)
        Me.GroupBox2.Controls.Add(Me.LoginCredentialsPictureBox)
        Me.GroupBox2.Controls.Add(Me.CredentialsToolStrip)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 39)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 127)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Είσοδος στο σύστημα"
        '
        'InfoListView
        '
        Me.InfoListView.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.InfoListView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.InfoColumnHeader})
        Me.InfoListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoListView.FullRowSelect = True
        Me.InfoListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.InfoListView.HideSelection = False
        Me.InfoListView.LabelWrap = False
        Me.InfoListView.Location = New System.Drawing.Point(161, 18)
        Me.InfoListView.Name = "InfoListView"
        Me.InfoListView.Size = New System.Drawing.Size(228, 106)
        Me.InfoListView.SmallImageList = Me.InfoImageList
        Me.InfoListView.TabIndex = 7
        Me.InfoListView.UseCompatibleStateImageBehavior = False
        Me.InfoListView.View = System.Windows.Forms.View.Details
        '
        'InfoImageList
        '
        Me.InfoImageList.ImageStream = CType(resources.GetObject("InfoImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.InfoImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.InfoImageList.Images.SetKeyName(0, "activeuser32.png")
        Me.InfoImageList.Images.SetKeyName(1, "activeservice32.png")
        '
        'LoginCredentialsPictureBox
        '
        Me.LoginCredentialsPictureBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.LoginCredentialsPictureBox.Location = New System.Drawing.Point(55, 18)
        Me.LoginCredentialsPictureBox.Name = "LoginCredentialsPictureBox"
        Me.LoginCredentialsPictureBox.Size = New System.Drawing.Size(106, 106)
        Me.LoginCredentialsPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LoginCredentialsPictureBox.TabIndex = 3
        Me.LoginCredentialsPictureBox.TabStop = False
        '
        'CredentialsToolStrip
        '
        Me.CredentialsToolStrip.Dock = System.Windows.Forms.DockStyle.Left
        Me.CredentialsToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CredentialsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.CredentialsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowOnlyCommandsToolStripButton, Me.CredentialsOptionsToolStripSplitButton})
        Me.CredentialsToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.CredentialsToolStrip.Name = "CredentialsToolStrip"
        Me.CredentialsToolStrip.Size = New System.Drawing.Size(52, 106)
        Me.CredentialsToolStrip.Stretch = True
        Me.CredentialsToolStrip.TabIndex = 6
        Me.CredentialsToolStrip.Text = "ToolStrip1"
        '
        'ShowOnlyCommandsToolStripButton
        '
        Me.ShowOnlyCommandsToolStripButton.CheckOnClick = True
        Me.ShowOnlyCommandsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowOnlyCommandsToolStripButton.Image = My.Resources.Resources.showonlycommands32
        Me.ShowOnlyCommandsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowOnlyCommandsToolStripButton.Name = "ShowOnlyCommandsToolStripButton"
        Me.ShowOnlyCommandsToolStripButton.Size = New System.Drawing.Size(49, 36)
        Me.ShowOnlyCommandsToolStripButton.Text = "ToolStripButton1"
        Me.ShowOnlyCommandsToolStripButton.ToolTipText = "Εμφάνιση μόνο των βημάτων εντολών"
        '
        'CredentialsOptionsToolStripSplitButton
        '
        Me.CredentialsOptionsToolStripSplitButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CredentialsOptionsToolStripSplitButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CredentialsOptionsToolStripSplitButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CredentialsOptions_EnterUsernameToolStripMenuItem, Me.ToolStripSeparator3, Me.CredentialsOptions_CopyUsernameToolStripMenuItem, Me.CredentialsOptions_CopyPasswordToolStripMenuItem})
        Me.CredentialsOptionsToolStripSplitButton.Image = My.Resources.Resources.access32
        Me.CredentialsOptionsToolStripSplitButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CredentialsOptionsToolStripSplitButton.Name = "CredentialsOptionsToolStripSplitButton"
        Me.CredentialsOptionsToolStripSplitButton.Size = New System.Drawing.Size(49, 36)
        Me.CredentialsOptionsToolStripSplitButton.Text = "ToolStripSplitButton1"
        Me.CredentialsOptionsToolStripSplitButton.ToolTipText = "Διαχείριση στοιχείων πρόσβασης"
        '
        'CredentialsOptions_EnterUsernameToolStripMenuItem
        '
        Me.CredentialsOptions_EnterUsernameToolStripMenuItem.Image = My.Resources.Resources.enterusername32
        Me.CredentialsOptions_EnterUsernameToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CredentialsOptions_EnterUsernameToolStripMenuItem.Name = "CredentialsOptions_EnterUsernameToolStripMenuItem"
        Me.CredentialsOptions_EnterUsernameToolStripMenuItem.Size = New System.Drawing.Size(336, 38)
        Me.CredentialsOptions_EnterUsernameToolStripMenuItem.Text = "Εισαγωγή μόνο ονόματος χρήστη"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(333, 6)
        '
        'CredentialsOptions_CopyUsernameToolStripMenuItem
        '
        Me.CredentialsOptions_CopyUsernameToolStripMenuItem.Image = My.Resources.Resources.copyuser32
        Me.CredentialsOptions_CopyUsernameToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CredentialsOptions_CopyUsernameToolStripMenuItem.Name = "CredentialsOptions_CopyUsernameToolStripMenuItem"
        Me.CredentialsOptions_CopyUsernameToolStripMenuItem.Size = New System.Drawing.Size(336, 38)
        Me.CredentialsOptions_CopyUsernameToolStripMenuItem.Text = "Αντιγραφή ονόματος χρήστη"
        '
        'CredentialsOptions_CopyPasswordToolStripMenuItem
        '
        Me.CredentialsOptions_CopyPasswordToolStripMenuItem.Image = My.Resources.Resources.copypass32
        Me.CredentialsOptions_CopyPasswordToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CredentialsOptions_CopyPasswordToolStripMenuItem.Name = "CredentialsOptions_CopyPasswordToolStripMenuItem"
        Me.CredentialsOptions_CopyPasswordToolStripMenuItem.Size = New System.Drawing.Size(336, 38)
        Me.CredentialsOptions_CopyPasswordToolStripMenuItem.Text = "Αντιγραφή κωδικού πρόσβασης"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalCommandsToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 499)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(392, 26)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TotalCommandsToolStripStatusLabel
        '
        Me.TotalCommandsToolStripStatusLabel.Name = "TotalCommandsToolStripStatusLabel"
        Me.TotalCommandsToolStripStatusLabel.Size = New System.Drawing.Size(153, 20)
        Me.TotalCommandsToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 166)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(392, 333)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CommandsDataGridView)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(384, 304)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Οδηγίες"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CommandsDataGridView
        '
        Me.CommandsDataGridView.AllowUserToAddRows = False
        Me.CommandsDataGridView.AllowUserToDeleteRows = False
        Me.CommandsDataGridView.AllowUserToResizeColumns = False
        Me.CommandsDataGridView.AllowUserToResizeRows = False
        Me.CommandsDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.CommandsDataGridView.ColumnHeadersHeight = 29
        Me.CommandsDataGridView.ColumnHeadersVisible = False
        Me.CommandsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ImageColumn, Me.ButtonColumn, Me.InfoColumn})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CommandsDataGridView.DefaultCellStyle = DataGridViewCellStyle1
        Me.CommandsDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommandsDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.CommandsDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.CommandsDataGridView.MultiSelect = False
        Me.CommandsDataGridView.Name = "CommandsDataGridView"
        Me.CommandsDataGridView.ReadOnly = True
        Me.CommandsDataGridView.RowHeadersVisible = False
        Me.CommandsDataGridView.RowHeadersWidth = 51
        Me.CommandsDataGridView.RowTemplate.Height = 24
        Me.CommandsDataGridView.Size = New System.Drawing.Size(378, 298)
        Me.CommandsDataGridView.TabIndex = 3
        Me.CommandsToolTip.SetToolTip(Me.CommandsDataGridView, "Τα βήματα για τη διεκπεραίωση της υπηρεσίας. Κάντε κλικ στο κουμπί ΒΗΜΑΤΟΣ στις" &
        " μη πληροφοριακές γραμμές για εκτέλεση.")
        '
        'ImageColumn
        '
        Me.ImageColumn.HeaderText = "Column1"
        Me.ImageColumn.MinimumWidth = 6
        Me.ImageColumn.Name = "ImageColumn"
        Me.ImageColumn.ReadOnly = True
        Me.ImageColumn.Width = 140
        '
        'ButtonColumn
        '
        Me.ButtonColumn.HeaderText = "Column1"
        Me.ButtonColumn.MinimumWidth = 6
        Me.ButtonColumn.Name = "ButtonColumn"
        Me.ButtonColumn.ReadOnly = True
        Me.ButtonColumn.Width = 140
        '
        'InfoColumn
        '
        Me.InfoColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.InfoColumn.HeaderText = "Column1"
        Me.InfoColumn.MinimumWidth = 6
        Me.InfoColumn.Name = "InfoColumn"
        Me.InfoColumn.ReadOnly = True
        Me.InfoColumn.Width = 92
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.OtherInfoTextBox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(384, 304)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Λοιπά"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'OtherInfoTextBox
        '
        Me.OtherInfoTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OtherInfoTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OtherInfoTextBox.Location = New System.Drawing.Point(3, 3)
        Me.OtherInfoTextBox.Multiline = True
        Me.OtherInfoTextBox.Name = "OtherInfoTextBox"
        Me.OtherInfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OtherInfoTextBox.Size = New System.Drawing.Size(378, 298)
        Me.OtherInfoTextBox.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.HelpRichTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(384, 304)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Βοήθεια"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'HelpRichTextBox
        '
        Me.HelpRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpRichTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HelpRichTextBox.Location = New System.Drawing.Point(3, 3)
        Me.HelpRichTextBox.Name = "HelpRichTextBox"
        Me.HelpRichTextBox.Size = New System.Drawing.Size(378, 298)
        Me.HelpRichTextBox.TabIndex = 13
        Me.HelpRichTextBox.Text = ""
        '
        'CommandsImageList
        '
        Me.CommandsImageList.ImageStream = CType(resources.GetObject("CommandsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CommandsImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.CommandsImageList.Images.SetKeyName(0, "commands_info48.png")
        Me.CommandsImageList.Images.SetKeyName(1, "commands_action.png")
        Me.CommandsImageList.Images.SetKeyName(2, "commands_login32.png")
        '
        'CommandsToolTip
        '
        Me.CommandsToolTip.AutomaticDelay = 300
        Me.CommandsToolTip.AutoPopDelay = 6000
        Me.CommandsToolTip.InitialDelay = 300
        Me.CommandsToolTip.IsBalloon = True
        Me.CommandsToolTip.ReshowDelay = 60
        Me.CommandsToolTip.ShowAlways = True
        Me.CommandsToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.CommandsToolTip.ToolTipTitle = "Πληροφορίες"
        '
        'MTF5_CommandCenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 525)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.FirefoxMTFToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MTF5_CommandCenter"
        Me.Text = "Κονσόλα εκτέλεσης υπηρεσιών"
        Me.TopMost = True
        Me.FirefoxMTFToolStrip.ResumeLayout(False)
        Me.FirefoxMTFToolStrip.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.LoginCredentialsPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CredentialsToolStrip.ResumeLayout(False)
        Me.CredentialsToolStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.CommandsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FirefoxMTFToolStrip As ToolStrip
    Friend WithEvents ServiceHelpToolStripButton As ToolStripButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TotalCommandsToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents LoginCredentialsPictureBox As PictureBox
    Private WithEvents CommandsImageList As ImageList
    Friend WithEvents CommandsDataGridView As DataGridView
    Friend WithEvents ImageColumn As DataGridViewImageColumn
    Friend WithEvents ButtonColumn As DataGridViewButtonColumn
    Friend WithEvents InfoColumn As DataGridViewTextBoxColumn
    Friend WithEvents EditClientInfoToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ResetWindowToolStripButton As ToolStripButton
    Friend WithEvents ReportErrorToolStripButton As ToolStripButton
    Friend WithEvents HelpRichTextBox As RichTextBox
    Friend WithEvents CredentialsToolStrip As ToolStrip
    Friend WithEvents ChangeClientToolStripDropDownButton As ToolStripDropDownButton
    Friend WithEvents ChangeUser_SelectToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents OtherInfoTextBox As TextBox
    Friend WithEvents CommandsToolTip As ToolTip
    Friend WithEvents CredentialsOptionsToolStripSplitButton As ToolStripSplitButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents CredentialsOptions_EnterUsernameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CredentialsOptions_CopyUsernameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CredentialsOptions_CopyPasswordToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InfoListView As ListView
    Friend WithEvents InfoColumnHeader As ColumnHeader
    Friend WithEvents InfoImageList As ImageList
    Friend WithEvents ShowOnlyCommandsToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ReloadWebpageToolStripButton As ToolStripButton
    Friend WithEvents ReloadCommandsToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
End Class
