<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Admin_ServicesEdit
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Admin_ServicesEdit))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ServicesListGroupBox = New System.Windows.Forms.GroupBox()
        Me.ServicesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Services_AddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Services_EditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Services_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Services_CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Services_OpenExternalToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Services_OpenToTestBrowseroolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Services_CreateLogLineToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Services_ShowLogFileToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Services_MoveDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Services_MoveUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ServicesStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.TotalServicesToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SelectedServiceIndexToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ServiceDetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.ServicesDetailsDataGridView = New System.Windows.Forms.DataGridView()
        Me.SettingsField = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SettingsValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ServiceDetails_OKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ServiceDetails_CopyLockerToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.ServicesListGroupBox.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ServicesStatusStrip.SuspendLayout()
        Me.ServiceDetailsGroupBox.SuspendLayout()
        CType(Me.ServicesDetailsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(795, 39)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = My.Resources.Resources.save32
        Me.SaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveToolStripButton.Text = "ToolStripButton1"
        Me.SaveToolStripButton.ToolTipText = "Αποθήκευση και έξοδος"
        '
        'ServicesListGroupBox
        '
        Me.ServicesListGroupBox.Controls.Add(Me.ServicesListView)
        Me.ServicesListGroupBox.Controls.Add(Me.ToolStrip2)
        Me.ServicesListGroupBox.Controls.Add(Me.ServicesStatusStrip)
        Me.ServicesListGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServicesListGroupBox.Location = New System.Drawing.Point(0, 397)
        Me.ServicesListGroupBox.Name = "ServicesListGroupBox"
        Me.ServicesListGroupBox.Size = New System.Drawing.Size(795, 142)
        Me.ServicesListGroupBox.TabIndex = 1
        Me.ServicesListGroupBox.TabStop = False
        Me.ServicesListGroupBox.Text = "Υπηρεσίες"
        '
        'ServicesListView
        '
        Me.ServicesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ServicesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServicesListView.FullRowSelect = True
        Me.ServicesListView.GridLines = True
        Me.ServicesListView.HideSelection = False
        Me.ServicesListView.Location = New System.Drawing.Point(3, 45)
        Me.ServicesListView.Name = "ServicesListView"
        Me.ServicesListView.Size = New System.Drawing.Size(789, 68)
        Me.ServicesListView.TabIndex = 4
        Me.ServicesListView.UseCompatibleStateImageBehavior = False
        Me.ServicesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Φορέας"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Όνομα"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Εσωτερικός τίτλος υπηρεσίας"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Απαιτούμενοι κωδικοί"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Τίτλος"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Περιγραφή"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "URL"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "URL βοήθειας"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Services_AddToolStripButton, Me.Services_EditToolStripButton, Me.Services_DeleteToolStripButton, Me.Services_CopyToolStripButton, Me.ToolStripSeparator1, Me.Services_OpenExternalToolStripButton, Me.Services_OpenToTestBrowseroolStripButton, Me.ToolStripSeparator2, Me.Services_CreateLogLineToolStripButton, Me.Services_ShowLogFileToolStripButton, Me.Services_MoveDownToolStripButton, Me.Services_MoveUpToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(789, 27)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Services_AddToolStripButton
        '
        Me.Services_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_AddToolStripButton.Image = My.Resources.Resources.add16
        Me.Services_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_AddToolStripButton.Name = "Services_AddToolStripButton"
        Me.Services_AddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_AddToolStripButton.Text = "ToolStripButton1"
        Me.Services_AddToolStripButton.ToolTipText = "Προσθήκη"
        '
        'Services_EditToolStripButton
        '
        Me.Services_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.Services_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_EditToolStripButton.Name = "Services_EditToolStripButton"
        Me.Services_EditToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_EditToolStripButton.Text = "ToolStripButton2"
        Me.Services_EditToolStripButton.ToolTipText = "Επεξεργασία"
        '
        'Services_DeleteToolStripButton
        '
        Me.Services_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.Services_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_DeleteToolStripButton.Name = "Services_DeleteToolStripButton"
        Me.Services_DeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_DeleteToolStripButton.Text = "ToolStripButton3"
        Me.Services_DeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'Services_CopyToolStripButton
        '
        Me.Services_CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_CopyToolStripButton.Image = My.Resources.Resources.copy16
        Me.Services_CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_CopyToolStripButton.Name = "Services_CopyToolStripButton"
        Me.Services_CopyToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_CopyToolStripButton.Text = "ToolStripButton1"
        Me.Services_CopyToolStripButton.ToolTipText = "Αντιγραφή"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'Services_OpenExternalToolStripButton
        '
        Me.Services_OpenExternalToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_OpenExternalToolStripButton.Image = My.Resources.Resources.webservices32
        Me.Services_OpenExternalToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_OpenExternalToolStripButton.Name = "Services_OpenExternalToolStripButton"
        Me.Services_OpenExternalToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_OpenExternalToolStripButton.Text = "ToolStripButton1"
        Me.Services_OpenExternalToolStripButton.ToolTipText = "Άνοιγμα στον browser του συστήματος"
        '
        'Services_OpenToTestBrowseroolStripButton
        '
        Me.Services_OpenToTestBrowseroolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_OpenToTestBrowseroolStripButton.Image = My.Resources.Resources.webtools32
        Me.Services_OpenToTestBrowseroolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_OpenToTestBrowseroolStripButton.Name = "Services_OpenToTestBrowseroolStripButton"
        Me.Services_OpenToTestBrowseroolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_OpenToTestBrowseroolStripButton.Text = "ToolStripButton1"
        Me.Services_OpenToTestBrowseroolStripButton.ToolTipText = "Άνοιγμα στον Browser δοκιμών"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Services_CreateLogLineToolStripButton
        '
        Me.Services_CreateLogLineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_CreateLogLineToolStripButton.Image = My.Resources.Resources.serviceslog_add48
        Me.Services_CreateLogLineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_CreateLogLineToolStripButton.Name = "Services_CreateLogLineToolStripButton"
        Me.Services_CreateLogLineToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_CreateLogLineToolStripButton.Text = "ToolStripButton1"
        Me.Services_CreateLogLineToolStripButton.ToolTipText = "Εγγραφή αλλαγής στο αρχείο αλλαγών υπηρεσιών"
        '
        'Services_ShowLogFileToolStripButton
        '
        Me.Services_ShowLogFileToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_ShowLogFileToolStripButton.Image = My.Resources.Resources.serviceslog_show48
        Me.Services_ShowLogFileToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_ShowLogFileToolStripButton.Name = "Services_ShowLogFileToolStripButton"
        Me.Services_ShowLogFileToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_ShowLogFileToolStripButton.Text = "ToolStripButton1"
        Me.Services_ShowLogFileToolStripButton.ToolTipText = "Άνοιγμα αρχείου καταγραφής"
        '
        'Services_MoveDownToolStripButton
        '
        Me.Services_MoveDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Services_MoveDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_MoveDownToolStripButton.Image = My.Resources.Resources.sort_down16
        Me.Services_MoveDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_MoveDownToolStripButton.Name = "Services_MoveDownToolStripButton"
        Me.Services_MoveDownToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_MoveDownToolStripButton.Text = "ToolStripButton2"
        Me.Services_MoveDownToolStripButton.ToolTipText = "Μεταφορά προς τα κάτω"
        '
        'Services_MoveUpToolStripButton
        '
        Me.Services_MoveUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Services_MoveUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Services_MoveUpToolStripButton.Image = My.Resources.Resources.sort_up16
        Me.Services_MoveUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Services_MoveUpToolStripButton.Name = "Services_MoveUpToolStripButton"
        Me.Services_MoveUpToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.Services_MoveUpToolStripButton.Text = "ToolStripButton1"
        Me.Services_MoveUpToolStripButton.ToolTipText = "Μεταφορά προς τα πάνω"
        '
        'ServicesStatusStrip
        '
        Me.ServicesStatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ServicesStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalServicesToolStripStatusLabel, Me.SelectedServiceIndexToolStripStatusLabel})
        Me.ServicesStatusStrip.Location = New System.Drawing.Point(3, 113)
        Me.ServicesStatusStrip.Name = "ServicesStatusStrip"
        Me.ServicesStatusStrip.Size = New System.Drawing.Size(789, 26)
        Me.ServicesStatusStrip.TabIndex = 5
        Me.ServicesStatusStrip.Text = "StatusStrip1"
        '
        'TotalServicesToolStripStatusLabel
        '
        Me.TotalServicesToolStripStatusLabel.AutoSize = False
        Me.TotalServicesToolStripStatusLabel.Name = "TotalServicesToolStripStatusLabel"
        Me.TotalServicesToolStripStatusLabel.Size = New System.Drawing.Size(250, 20)
        Me.TotalServicesToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        Me.TotalServicesToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SelectedServiceIndexToolStripStatusLabel
        '
        Me.SelectedServiceIndexToolStripStatusLabel.Name = "SelectedServiceIndexToolStripStatusLabel"
        Me.SelectedServiceIndexToolStripStatusLabel.Size = New System.Drawing.Size(164, 20)
        Me.SelectedServiceIndexToolStripStatusLabel.Text = "Επιλεγμένη εγγραφή: 0"
        '
        'ServiceDetailsGroupBox
        '
        Me.ServiceDetailsGroupBox.Controls.Add(Me.ServicesDetailsDataGridView)
        Me.ServiceDetailsGroupBox.Controls.Add(Me.ToolStrip3)
        Me.ServiceDetailsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ServiceDetailsGroupBox.Location = New System.Drawing.Point(0, 39)
        Me.ServiceDetailsGroupBox.Name = "ServiceDetailsGroupBox"
        Me.ServiceDetailsGroupBox.Size = New System.Drawing.Size(795, 358)
        Me.ServiceDetailsGroupBox.TabIndex = 2
        Me.ServiceDetailsGroupBox.TabStop = False
        Me.ServiceDetailsGroupBox.Text = "Πληροφορίες υπηρεσίας"
        '
        'ServicesDetailsDataGridView
        '
        Me.ServicesDetailsDataGridView.AllowUserToAddRows = False
        Me.ServicesDetailsDataGridView.AllowUserToDeleteRows = False
        Me.ServicesDetailsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ServicesDetailsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SettingsField, Me.SettingsValue})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ServicesDetailsDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.ServicesDetailsDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServicesDetailsDataGridView.Location = New System.Drawing.Point(3, 45)
        Me.ServicesDetailsDataGridView.Margin = New System.Windows.Forms.Padding(4)
        Me.ServicesDetailsDataGridView.Name = "ServicesDetailsDataGridView"
        Me.ServicesDetailsDataGridView.RowHeadersWidth = 51
        Me.ServicesDetailsDataGridView.Size = New System.Drawing.Size(789, 310)
        Me.ServicesDetailsDataGridView.TabIndex = 50
        '
        'SettingsField
        '
        Me.SettingsField.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SettingsField.Frozen = True
        Me.SettingsField.HeaderText = "Πεδίο"
        Me.SettingsField.MinimumWidth = 6
        Me.SettingsField.Name = "SettingsField"
        Me.SettingsField.ReadOnly = True
        Me.SettingsField.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SettingsField.Width = 71
        '
        'SettingsValue
        '
        Me.SettingsValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SettingsValue.HeaderText = "Τιμή"
        Me.SettingsValue.MinimumWidth = 6
        Me.SettingsValue.Name = "SettingsValue"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServiceDetails_CopyLockerToolStripButton, Me.ServiceDetails_OKToolStripButton})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(789, 27)
        Me.ToolStrip3.TabIndex = 51
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ServiceDetails_OKToolStripButton
        '
        Me.ServiceDetails_OKToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ServiceDetails_OKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ServiceDetails_OKToolStripButton.Image = My.Resources.Resources.ok16
        Me.ServiceDetails_OKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ServiceDetails_OKToolStripButton.Name = "ServiceDetails_OKToolStripButton"
        Me.ServiceDetails_OKToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ServiceDetails_OKToolStripButton.Text = "ToolStripButton1"
        '
        'ServiceDetails_CopyLockerToolStripButton
        '
        Me.ServiceDetails_CopyLockerToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ServiceDetails_CopyLockerToolStripButton.Image = My.Resources.Resources.copy16
        Me.ServiceDetails_CopyLockerToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ServiceDetails_CopyLockerToolStripButton.Name = "ServiceDetails_CopyLockerToolStripButton"
        Me.ServiceDetails_CopyLockerToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ServiceDetails_CopyLockerToolStripButton.Text = "ToolStripButton1"
        Me.ServiceDetails_CopyLockerToolStripButton.ToolTipText = "Αντιγραφή συμβόλου λουκέτου"
        '
        'Admin_ServicesEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 539)
        Me.Controls.Add(Me.ServicesListGroupBox)
        Me.Controls.Add(Me.ServiceDetailsGroupBox)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Admin_ServicesEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Διαχείριση υπηρεσιών"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ServicesListGroupBox.ResumeLayout(False)
        Me.ServicesListGroupBox.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ServicesStatusStrip.ResumeLayout(False)
        Me.ServicesStatusStrip.PerformLayout()
        Me.ServiceDetailsGroupBox.ResumeLayout(False)
        Me.ServiceDetailsGroupBox.PerformLayout()
        CType(Me.ServicesDetailsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ServicesListGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Services_AddToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Services_EditToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Services_DeleteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ServicesListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ServicesStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents TotalServicesToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ServiceDetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ServicesDetailsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SettingsField As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SettingsValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ServiceDetails_OKToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Services_MoveUpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Services_MoveDownToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Services_CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Services_OpenToTestBrowseroolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Services_OpenExternalToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Services_CreateLogLineToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Services_ShowLogFileToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SelectedServiceIndexToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ServiceDetails_CopyLockerToolStripButton As ToolStripButton
End Class
