<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminCommandsFiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminCommandsFiles))
        Me.FirefoxMTFToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ServiceOpenExternalToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoBackToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GoForwardToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ServiceHelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FilesListGroupBox = New System.Windows.Forms.GroupBox()
        Me.FilesListBox = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.FilesListActions_AddNewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FilesListActions_CopyToAnotherFileToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FilesListActions_OpenServicesDirToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FilesListActions_SearchToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.CommandsEditGroupBox = New System.Windows.Forms.GroupBox()
        Me.CommandsEditToolStrip = New System.Windows.Forms.ToolStrip()
        Me.CommandsEdit_SaveAsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandsEdit_LoginStepToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandsEdit_CreateLogLineToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandsEdit_ShowLogFileToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandsEdit_SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandsEdit_MoveUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandsEdit_MoveDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandsEdit_DuplicateToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandsEdit_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandsEdit_FilenameToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.CommandsEdit_LoginComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CommandEditGroupBox = New System.Windows.Forms.GroupBox()
        Me.CommandEditToolStrip = New System.Windows.Forms.ToolStrip()
        Me.CommandEdit_OKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandEdit_ClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandActionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.CommandActionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.CommandActions_OKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandsActions_MoveDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandsActions_MoveUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandActions_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandActions_AddEnterToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandActions_AddTABToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandActions_CreateSelectStringToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandActions_FieldOrTextComboBox = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CommandActions_TypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CommandActionsEditListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CommandEdit_TypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CommandEdit_InfoTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CommandsEditListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TotalFilesToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FilesListActions_SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.FirefoxMTFToolStrip.SuspendLayout()
        Me.FilesListGroupBox.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.CommandsEditGroupBox.SuspendLayout()
        Me.CommandsEditToolStrip.SuspendLayout()
        Me.CommandEditGroupBox.SuspendLayout()
        Me.CommandEditToolStrip.SuspendLayout()
        Me.CommandActionsGroupBox.SuspendLayout()
        Me.CommandActionsToolStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirefoxMTFToolStrip
        '
        Me.FirefoxMTFToolStrip.Enabled = False
        Me.FirefoxMTFToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.FirefoxMTFToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServiceOpenExternalToolStripButton, Me.ToolStripSeparator1, Me.GoBackToolStripButton, Me.GoForwardToolStripButton, Me.ServiceHelpToolStripButton})
        Me.FirefoxMTFToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.FirefoxMTFToolStrip.Name = "FirefoxMTFToolStrip"
        Me.FirefoxMTFToolStrip.Size = New System.Drawing.Size(1178, 39)
        Me.FirefoxMTFToolStrip.TabIndex = 2
        Me.FirefoxMTFToolStrip.Text = "ToolStrip1"
        '
        'ServiceOpenExternalToolStripButton
        '
        Me.ServiceOpenExternalToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ServiceOpenExternalToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.webtools32
        Me.ServiceOpenExternalToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ServiceOpenExternalToolStripButton.Name = "ServiceOpenExternalToolStripButton"
        Me.ServiceOpenExternalToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ServiceOpenExternalToolStripButton.Text = "ServiceOpenExternalToolStripButton"
        Me.ServiceOpenExternalToolStripButton.ToolTipText = "Άνοιγμα ενεργής σελίδας στον browser του υπολογιστή"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'GoBackToolStripButton
        '
        Me.GoBackToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GoBackToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.browse_back32
        Me.GoBackToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GoBackToolStripButton.Name = "GoBackToolStripButton"
        Me.GoBackToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.GoBackToolStripButton.Text = "ToolStripButton1"
        Me.GoBackToolStripButton.ToolTipText = "Μετακίνηση στην προηγούμενη σελίδα"
        '
        'GoForwardToolStripButton
        '
        Me.GoForwardToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GoForwardToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.browse_forward32
        Me.GoForwardToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GoForwardToolStripButton.Name = "GoForwardToolStripButton"
        Me.GoForwardToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.GoForwardToolStripButton.Text = "ToolStripButton1"
        Me.GoForwardToolStripButton.ToolTipText = "Μετακίνηση στην επόμενη σελίδα"
        '
        'ServiceHelpToolStripButton
        '
        Me.ServiceHelpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ServiceHelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ServiceHelpToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.help32
        Me.ServiceHelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ServiceHelpToolStripButton.Name = "ServiceHelpToolStripButton"
        Me.ServiceHelpToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ServiceHelpToolStripButton.Text = "ToolStripButton1"
        Me.ServiceHelpToolStripButton.ToolTipText = "Πληροφορίες για την υπηρεσία."
        '
        'FilesListGroupBox
        '
        Me.FilesListGroupBox.Controls.Add(Me.FilesListBox)
        Me.FilesListGroupBox.Controls.Add(Me.ToolStrip1)
        Me.FilesListGroupBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.FilesListGroupBox.Location = New System.Drawing.Point(0, 39)
        Me.FilesListGroupBox.Name = "FilesListGroupBox"
        Me.FilesListGroupBox.Size = New System.Drawing.Size(378, 742)
        Me.FilesListGroupBox.TabIndex = 3
        Me.FilesListGroupBox.TabStop = False
        Me.FilesListGroupBox.Text = "Αρχεία εντολών υπηρεσιών"
        '
        'FilesListBox
        '
        Me.FilesListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilesListBox.FormattingEnabled = True
        Me.FilesListBox.ItemHeight = 20
        Me.FilesListBox.Location = New System.Drawing.Point(3, 49)
        Me.FilesListBox.Name = "FilesListBox"
        Me.FilesListBox.Size = New System.Drawing.Size(372, 690)
        Me.FilesListBox.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilesListActions_AddNewToolStripButton, Me.FilesListActions_CopyToAnotherFileToolStripButton, Me.FilesListActions_OpenServicesDirToolStripButton, Me.FilesListActions_SearchToolStripTextBox})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(372, 31)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'FilesListActions_AddNewToolStripButton
        '
        Me.FilesListActions_AddNewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FilesListActions_AddNewToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.add16
        Me.FilesListActions_AddNewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FilesListActions_AddNewToolStripButton.Name = "FilesListActions_AddNewToolStripButton"
        Me.FilesListActions_AddNewToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.FilesListActions_AddNewToolStripButton.Text = "ToolStripButton1"
        Me.FilesListActions_AddNewToolStripButton.ToolTipText = "Δημιουργία νέου αρχείου"
        '
        'FilesListActions_CopyToAnotherFileToolStripButton
        '
        Me.FilesListActions_CopyToAnotherFileToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FilesListActions_CopyToAnotherFileToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.copy16
        Me.FilesListActions_CopyToAnotherFileToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FilesListActions_CopyToAnotherFileToolStripButton.Name = "FilesListActions_CopyToAnotherFileToolStripButton"
        Me.FilesListActions_CopyToAnotherFileToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.FilesListActions_CopyToAnotherFileToolStripButton.Text = "ToolStripButton1"
        Me.FilesListActions_CopyToAnotherFileToolStripButton.ToolTipText = "Αντιγραφή αρχείου σε νέο ή άλλο."
        '
        'FilesListActions_OpenServicesDirToolStripButton
        '
        Me.FilesListActions_OpenServicesDirToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FilesListActions_OpenServicesDirToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.openfile32
        Me.FilesListActions_OpenServicesDirToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FilesListActions_OpenServicesDirToolStripButton.Name = "FilesListActions_OpenServicesDirToolStripButton"
        Me.FilesListActions_OpenServicesDirToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.FilesListActions_OpenServicesDirToolStripButton.Text = "ToolStripButton1"
        Me.FilesListActions_OpenServicesDirToolStripButton.ToolTipText = "Άνοιγμα καταλόγου υπηρεσιών"
        '
        'FilesListActions_SearchToolStripTextBox
        '
        Me.FilesListActions_SearchToolStripTextBox.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.FilesListActions_SearchToolStripTextBox.Name = "FilesListActions_SearchToolStripTextBox"
        Me.FilesListActions_SearchToolStripTextBox.Size = New System.Drawing.Size(150, 31)
        Me.FilesListActions_SearchToolStripTextBox.ToolTipText = "Αναζήτηση"
        '
        'CommandsEditGroupBox
        '
        Me.CommandsEditGroupBox.Controls.Add(Me.CommandsEditToolStrip)
        Me.CommandsEditGroupBox.Controls.Add(Me.CommandsEdit_LoginComboBox)
        Me.CommandsEditGroupBox.Controls.Add(Me.Label3)
        Me.CommandsEditGroupBox.Controls.Add(Me.CommandEditGroupBox)
        Me.CommandsEditGroupBox.Controls.Add(Me.CommandsEditListView)
        Me.CommandsEditGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommandsEditGroupBox.Location = New System.Drawing.Point(378, 39)
        Me.CommandsEditGroupBox.Name = "CommandsEditGroupBox"
        Me.CommandsEditGroupBox.Size = New System.Drawing.Size(800, 742)
        Me.CommandsEditGroupBox.TabIndex = 4
        Me.CommandsEditGroupBox.TabStop = False
        Me.CommandsEditGroupBox.Text = "Διαχείριση εντολών αρχείου υπηρεσιών"
        '
        'CommandsEditToolStrip
        '
        Me.CommandsEditToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CommandsEditToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandsEdit_SaveAsToolStripButton, Me.ToolStripSeparator2, Me.CommandsEdit_LoginStepToolStripButton, Me.ToolStripSeparator5, Me.CommandsEdit_CreateLogLineToolStripButton, Me.CommandsEdit_ShowLogFileToolStripButton, Me.CommandsEdit_SaveToolStripButton, Me.CommandsEdit_MoveUpToolStripButton, Me.CommandsEdit_MoveDownToolStripButton, Me.ToolStripSeparator3, Me.CommandsEdit_DuplicateToolStripButton, Me.CommandsEdit_DeleteToolStripButton, Me.ToolStripSeparator4, Me.CommandsEdit_FilenameToolStripLabel})
        Me.CommandsEditToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.CommandsEditToolStrip.Name = "CommandsEditToolStrip"
        Me.CommandsEditToolStrip.Size = New System.Drawing.Size(794, 31)
        Me.CommandsEditToolStrip.TabIndex = 6
        Me.CommandsEditToolStrip.Text = "ToolStrip1"
        '
        'CommandsEdit_SaveAsToolStripButton
        '
        Me.CommandsEdit_SaveAsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_SaveAsToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.save32
        Me.CommandsEdit_SaveAsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_SaveAsToolStripButton.Name = "CommandsEdit_SaveAsToolStripButton"
        Me.CommandsEdit_SaveAsToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_SaveAsToolStripButton.Text = "ToolStripButton1"
        Me.CommandsEdit_SaveAsToolStripButton.ToolTipText = "Αποθήκευση με νέο όνομα"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'CommandsEdit_LoginStepToolStripButton
        '
        Me.CommandsEdit_LoginStepToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_LoginStepToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.autocommand_addtext48
        Me.CommandsEdit_LoginStepToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_LoginStepToolStripButton.Name = "CommandsEdit_LoginStepToolStripButton"
        Me.CommandsEdit_LoginStepToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_LoginStepToolStripButton.Text = "ToolStripButton1"
        Me.CommandsEdit_LoginStepToolStripButton.ToolTipText = "Προσθήκη βήματος Login"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'CommandsEdit_CreateLogLineToolStripButton
        '
        Me.CommandsEdit_CreateLogLineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_CreateLogLineToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.serviceslog_add48
        Me.CommandsEdit_CreateLogLineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_CreateLogLineToolStripButton.Name = "CommandsEdit_CreateLogLineToolStripButton"
        Me.CommandsEdit_CreateLogLineToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_CreateLogLineToolStripButton.Text = "ToolStripButton1"
        Me.CommandsEdit_CreateLogLineToolStripButton.ToolTipText = "Εγγραφή αλλαγής στο αρχείο αλλαγών υπηρεσιών"
        '
        'CommandsEdit_ShowLogFileToolStripButton
        '
        Me.CommandsEdit_ShowLogFileToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_ShowLogFileToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.serviceslog_show48
        Me.CommandsEdit_ShowLogFileToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_ShowLogFileToolStripButton.Name = "CommandsEdit_ShowLogFileToolStripButton"
        Me.CommandsEdit_ShowLogFileToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_ShowLogFileToolStripButton.Text = "ToolStripButton1"
        Me.CommandsEdit_ShowLogFileToolStripButton.ToolTipText = "Άνοιγμα αρχείου καταγραφής"
        '
        'CommandsEdit_SaveToolStripButton
        '
        Me.CommandsEdit_SaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandsEdit_SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_SaveToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.save32
        Me.CommandsEdit_SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_SaveToolStripButton.Name = "CommandsEdit_SaveToolStripButton"
        Me.CommandsEdit_SaveToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_SaveToolStripButton.Text = "Αποθήκευση"
        '
        'CommandsEdit_MoveUpToolStripButton
        '
        Me.CommandsEdit_MoveUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandsEdit_MoveUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_MoveUpToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.sort_up16
        Me.CommandsEdit_MoveUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_MoveUpToolStripButton.Name = "CommandsEdit_MoveUpToolStripButton"
        Me.CommandsEdit_MoveUpToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_MoveUpToolStripButton.Text = "ToolStripButton2"
        Me.CommandsEdit_MoveUpToolStripButton.ToolTipText = "Μετακίνηση πάνω"
        '
        'CommandsEdit_MoveDownToolStripButton
        '
        Me.CommandsEdit_MoveDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandsEdit_MoveDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_MoveDownToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.sort_down16
        Me.CommandsEdit_MoveDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_MoveDownToolStripButton.Name = "CommandsEdit_MoveDownToolStripButton"
        Me.CommandsEdit_MoveDownToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_MoveDownToolStripButton.Text = "ToolStripButton3"
        Me.CommandsEdit_MoveDownToolStripButton.ToolTipText = "Μετακίνηση κάτω"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'CommandsEdit_DuplicateToolStripButton
        '
        Me.CommandsEdit_DuplicateToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandsEdit_DuplicateToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_DuplicateToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.copy16
        Me.CommandsEdit_DuplicateToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_DuplicateToolStripButton.Name = "CommandsEdit_DuplicateToolStripButton"
        Me.CommandsEdit_DuplicateToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_DuplicateToolStripButton.Text = "ToolStripButton1"
        Me.CommandsEdit_DuplicateToolStripButton.ToolTipText = "Αντιγραφή"
        '
        'CommandsEdit_DeleteToolStripButton
        '
        Me.CommandsEdit_DeleteToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandsEdit_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsEdit_DeleteToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.delete16
        Me.CommandsEdit_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsEdit_DeleteToolStripButton.Name = "CommandsEdit_DeleteToolStripButton"
        Me.CommandsEdit_DeleteToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsEdit_DeleteToolStripButton.Text = "ToolStripButton2"
        Me.CommandsEdit_DeleteToolStripButton.ToolTipText = "Διαγραφή γραμμής"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'CommandsEdit_FilenameToolStripLabel
        '
        Me.CommandsEdit_FilenameToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandsEdit_FilenameToolStripLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CommandsEdit_FilenameToolStripLabel.ForeColor = System.Drawing.Color.Red
        Me.CommandsEdit_FilenameToolStripLabel.Name = "CommandsEdit_FilenameToolStripLabel"
        Me.CommandsEdit_FilenameToolStripLabel.Size = New System.Drawing.Size(38, 28)
        Me.CommandsEdit_FilenameToolStripLabel.Text = "new"
        Me.CommandsEdit_FilenameToolStripLabel.ToolTipText = "Αποθήκευση"
        '
        'CommandsEdit_LoginComboBox
        '
        Me.CommandsEdit_LoginComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CommandsEdit_LoginComboBox.FormattingEnabled = True
        Me.CommandsEdit_LoginComboBox.Items.AddRange(New Object() {"", "AADE", "EFKA", "OAED", "KEAO", "Dimos", "Epimelitirio", "GEMI", "eTimologio", "eTimologio_Filikos", "Hospital"})
        Me.CommandsEdit_LoginComboBox.Location = New System.Drawing.Point(99, 56)
        Me.CommandsEdit_LoginComboBox.Name = "CommandsEdit_LoginComboBox"
        Me.CommandsEdit_LoginComboBox.Size = New System.Drawing.Size(175, 24)
        Me.CommandsEdit_LoginComboBox.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Είδος login:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommandEditGroupBox
        '
        Me.CommandEditGroupBox.Controls.Add(Me.CommandEditToolStrip)
        Me.CommandEditGroupBox.Controls.Add(Me.CommandActionsGroupBox)
        Me.CommandEditGroupBox.Controls.Add(Me.CommandEdit_TypeComboBox)
        Me.CommandEditGroupBox.Controls.Add(Me.Label2)
        Me.CommandEditGroupBox.Controls.Add(Me.CommandEdit_InfoTextBox)
        Me.CommandEditGroupBox.Controls.Add(Me.Label1)
        Me.CommandEditGroupBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CommandEditGroupBox.Location = New System.Drawing.Point(3, 266)
        Me.CommandEditGroupBox.Name = "CommandEditGroupBox"
        Me.CommandEditGroupBox.Size = New System.Drawing.Size(794, 473)
        Me.CommandEditGroupBox.TabIndex = 1
        Me.CommandEditGroupBox.TabStop = False
        Me.CommandEditGroupBox.Text = "Επεξεργασία εντολής"
        '
        'CommandEditToolStrip
        '
        Me.CommandEditToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CommandEditToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandEdit_OKToolStripButton, Me.CommandEdit_ClearToolStripButton})
        Me.CommandEditToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.CommandEditToolStrip.Name = "CommandEditToolStrip"
        Me.CommandEditToolStrip.Size = New System.Drawing.Size(788, 31)
        Me.CommandEditToolStrip.TabIndex = 5
        Me.CommandEditToolStrip.Text = "ToolStrip1"
        '
        'CommandEdit_OKToolStripButton
        '
        Me.CommandEdit_OKToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandEdit_OKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandEdit_OKToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.ok16
        Me.CommandEdit_OKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandEdit_OKToolStripButton.Name = "CommandEdit_OKToolStripButton"
        Me.CommandEdit_OKToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandEdit_OKToolStripButton.Text = "OK"
        '
        'CommandEdit_ClearToolStripButton
        '
        Me.CommandEdit_ClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandEdit_ClearToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.clear16
        Me.CommandEdit_ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandEdit_ClearToolStripButton.Name = "CommandEdit_ClearToolStripButton"
        Me.CommandEdit_ClearToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandEdit_ClearToolStripButton.Text = "ToolStripButton1"
        Me.CommandEdit_ClearToolStripButton.ToolTipText = "Καθαρισμός"
        '
        'CommandActionsGroupBox
        '
        Me.CommandActionsGroupBox.Controls.Add(Me.CommandActionsToolStrip)
        Me.CommandActionsGroupBox.Controls.Add(Me.CommandActions_FieldOrTextComboBox)
        Me.CommandActionsGroupBox.Controls.Add(Me.Label5)
        Me.CommandActionsGroupBox.Controls.Add(Me.CommandActions_TypeComboBox)
        Me.CommandActionsGroupBox.Controls.Add(Me.Label4)
        Me.CommandActionsGroupBox.Controls.Add(Me.CommandActionsEditListView)
        Me.CommandActionsGroupBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CommandActionsGroupBox.Location = New System.Drawing.Point(3, 125)
        Me.CommandActionsGroupBox.Name = "CommandActionsGroupBox"
        Me.CommandActionsGroupBox.Size = New System.Drawing.Size(788, 345)
        Me.CommandActionsGroupBox.TabIndex = 4
        Me.CommandActionsGroupBox.TabStop = False
        Me.CommandActionsGroupBox.Text = "Διαχείριση ενεργειών στην σελίδα"
        '
        'CommandActionsToolStrip
        '
        Me.CommandActionsToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CommandActionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandActions_OKToolStripButton, Me.CommandsActions_MoveDownToolStripButton, Me.CommandsActions_MoveUpToolStripButton, Me.CommandActions_DeleteToolStripButton, Me.CommandActions_AddEnterToolStripButton, Me.CommandActions_AddTABToolStripButton, Me.ToolStripSeparator6, Me.CommandActions_CreateSelectStringToolStripButton})
        Me.CommandActionsToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.CommandActionsToolStrip.Name = "CommandActionsToolStrip"
        Me.CommandActionsToolStrip.Size = New System.Drawing.Size(782, 31)
        Me.CommandActionsToolStrip.TabIndex = 8
        Me.CommandActionsToolStrip.Text = "ToolStrip1"
        '
        'CommandActions_OKToolStripButton
        '
        Me.CommandActions_OKToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandActions_OKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandActions_OKToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.ok16
        Me.CommandActions_OKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandActions_OKToolStripButton.Name = "CommandActions_OKToolStripButton"
        Me.CommandActions_OKToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandActions_OKToolStripButton.Text = "OK"
        '
        'CommandsActions_MoveDownToolStripButton
        '
        Me.CommandsActions_MoveDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandsActions_MoveDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsActions_MoveDownToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.sort_down16
        Me.CommandsActions_MoveDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsActions_MoveDownToolStripButton.Name = "CommandsActions_MoveDownToolStripButton"
        Me.CommandsActions_MoveDownToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsActions_MoveDownToolStripButton.Text = "ToolStripButton3"
        Me.CommandsActions_MoveDownToolStripButton.ToolTipText = "Μετακίνηση κάτω"
        '
        'CommandsActions_MoveUpToolStripButton
        '
        Me.CommandsActions_MoveUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandsActions_MoveUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandsActions_MoveUpToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.sort_up16
        Me.CommandsActions_MoveUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandsActions_MoveUpToolStripButton.Name = "CommandsActions_MoveUpToolStripButton"
        Me.CommandsActions_MoveUpToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandsActions_MoveUpToolStripButton.Text = "ToolStripButton2"
        Me.CommandsActions_MoveUpToolStripButton.ToolTipText = "Μετακίνηση πάνω"
        '
        'CommandActions_DeleteToolStripButton
        '
        Me.CommandActions_DeleteToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CommandActions_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandActions_DeleteToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.delete16
        Me.CommandActions_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandActions_DeleteToolStripButton.Name = "CommandActions_DeleteToolStripButton"
        Me.CommandActions_DeleteToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandActions_DeleteToolStripButton.Text = "ToolStripButton2"
        Me.CommandActions_DeleteToolStripButton.ToolTipText = "Διαγραφή γραμμής"
        '
        'CommandActions_AddEnterToolStripButton
        '
        Me.CommandActions_AddEnterToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandActions_AddEnterToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.autocommand_addenter48
        Me.CommandActions_AddEnterToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandActions_AddEnterToolStripButton.Name = "CommandActions_AddEnterToolStripButton"
        Me.CommandActions_AddEnterToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandActions_AddEnterToolStripButton.Text = "ToolStripButton2"
        Me.CommandActions_AddEnterToolStripButton.ToolTipText = "Προσθήκη ENTER"
        '
        'CommandActions_AddTABToolStripButton
        '
        Me.CommandActions_AddTABToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandActions_AddTABToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.autocommand_addtab48
        Me.CommandActions_AddTABToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandActions_AddTABToolStripButton.Name = "CommandActions_AddTABToolStripButton"
        Me.CommandActions_AddTABToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandActions_AddTABToolStripButton.Text = "ToolStripButton2"
        Me.CommandActions_AddTABToolStripButton.ToolTipText = "Προσθήκη TAB"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'CommandActions_CreateSelectStringToolStripButton
        '
        Me.CommandActions_CreateSelectStringToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CommandActions_CreateSelectStringToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.string32
        Me.CommandActions_CreateSelectStringToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CommandActions_CreateSelectStringToolStripButton.Name = "CommandActions_CreateSelectStringToolStripButton"
        Me.CommandActions_CreateSelectStringToolStripButton.Size = New System.Drawing.Size(29, 28)
        Me.CommandActions_CreateSelectStringToolStripButton.Text = "ToolStripButton1"
        Me.CommandActions_CreateSelectStringToolStripButton.ToolTipText = "Δημιουργία string για πεδία επιλογών"
        '
        'CommandActions_FieldOrTextComboBox
        '
        Me.CommandActions_FieldOrTextComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CommandActions_FieldOrTextComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CommandActions_FieldOrTextComboBox.FormattingEnabled = True
        Me.CommandActions_FieldOrTextComboBox.Items.AddRange(New Object() {"AFM", "PersonalNumber", "Eponimo", "Onoma", "EponimoPatera", "OnomaPatera", "EponimoMiteras", "OnomaMiteras", "HmerominiaGennisis", "HmerominiaGennisis_Day", "HmerominiaGennisis_Month", "HmerominiaGennisis_Year", "HmerominiaThanatou", "HmerominiaThanatou_Day", "HmerominiaThanatou_Month", "HmerominiaThanatou_Year", "ToposGennisis", "IDType", "IDNumber", "IDIssueDate", "IDIssueService", "DOY", "AFMSoulmate", "AMKASoulmate", "EponimoSoulmate", "OnomaSoulmate", "AMKA", "AM_OAEE", "AM_IKA", "AM_DIAS", "AM_OGA", "HomeAddress_Street", "HomeAddress_Number", "HomeAddress_Area", "HomeAddress_TK", "HomeAddress_City", "HomeAddress_Telephone", "IsForeigner", "Foreigner_AFM", "Foreigner_City", "Foreigner_Country", "WorkAddress_DOY", "WorkAddress_Street", "WorkAddress_NomikoDescr", "WorkAddress_Number", "WorkAddress_Area", "WorkAddress_Title", "WorkAddress_TK", "WorkAddress_City", "WorkAddress_Telephone", "WorkAddress_Profession", "WorkAddress_StartDate", "WorkAddress_StartDate_Day", "WorkAddress_StartDate_Month", "WorkAddress_StartDate_Year", "WorkAddress_KAD", "WorkGEMI_Number", "WorkGEMI_EpimelitirioDesc", "WorkGEMI_EpimelitirioNumber", "Work_BossAME", "Work_BossAFM", "Work_BossAMKA", "Work_BossName", "Work_BossStartDate", "Work_BossStartDate_Day", "Work_BossStartDate_Month", "Work_BossStartDate_Year", "Work_Unemployed_OAEDCardID", "Work_Unemployed_OAEDCardStartDate", "Work_Unemployed_OAEDCardStartDate_Day", "Work_Unemployed_OAEDCardStartDate_Month", "Work_Unemployed_OAEDCardStartDate_Year", "Work_Unemployed_OAEDCardExpireDate", "Work_Unemployed_OAEDCardExpireDate_Day", "Work_Unemployed_OAEDCardExpireDate_Month", "Work_Unemployed_OAEDCardExpireDate_Year", "OAED_Number", "DisabilityLevel", "DisabilityActive", "DisabilityStartDate", "DisabilityStartDate_Day", "DisabilityStartDate_Month", "DisabilityStartDate_Year", "DisabilityEndDate", "DisabilityEndDate_Day", "DisabilityEndDate_Month", "DisabilityEndDate_Year", "Gender%", "WorkAddress_EndDate", "WorkAddress_EndDate_Day", "WorkAddress_EndDate_Month", "WorkAddress_EndDate_Year", "FamilyStatus%", "EducationType%", "CarLicenceEndDate", "CarLicenceEndDate_Day", "CarLicenceEndDate_Month", "CarLicenceEndDate_Year", "Passport_Number", "Passport_IssueDate", "Passport_IssueDate_Day", "Passport_IssueDate_Month", "Passport_IssueDate_Year", "Passport_ExpirationDate", "Passport_ExpirationDate_Day", "Passport_ExpirationDate_Month", "Passport_ExpirationDate_Year", "ResidencePermit_Number", "ResidencePermit_IssueDate", "ResidencePermit_IssueDate_Day", "ResidencePermit_IssueDate_Month", "ResidencePermit_IssueDate_Year", "ResidencePermit_ExpirationDate", "ResidencePermit_ExpirationDate_Day", "ResidencePermit_ExpirationDate_Month", "ResidencePermit_ExpirationDate_Year", "Nationality", "HomeAddress_ElectricityNumber", "HomeAddress_ElectricityNumber_9", "HomeAddress_ElectricityNumber_11", "HomeAddress_Size", "HomeAddress_ATAK", "HomeAddress_KAEK", "HomeAddress_ContractNumber", "HomeAddress_ContractExpirationDate", "HomeAddress_ContractExpirationDate_Day", "HomeAddress_ContractExpirationDate_Month", "HomeAddress_ContractExpirationDate_Year", "HomeAddress_OwnerAFM", "HomeAddress_NoRent", "Notes", "OPEKA_Stegasi_AitisiNo", "OPEKA_Stegasi_State", "OPEKA_Stegasi_PeriodFrom", "OPEKA_Stegasi_PeriodFrom_Day", "OPEKA_Stegasi_PeriodFrom_Month", "OPEKA_Stegasi_PeriodFrom_Year", "OPEKA_Stegasi_PeriodTo", "OPEKA_Stegasi_PeriodTo_Day", "OPEKA_Stegasi_PeriodTo_Month", "OPEKA_Stegasi_PeriodTo_Year", "OPEKA_Stegasi_Money", "OPEKA_KEA_AitisiNo", "OPEKA_KEA_State", "OPEKA_KEA_PeriodFrom", "OPEKA_KEA_PeriodFrom_Day", "OPEKA_KEA_PeriodFrom_Month", "OPEKA_KEA_PeriodFrom_Year", "OPEKA_KEA_PeriodTo", "OPEKA_KEA_PeriodTo_Day", "OPEKA_KEA_PeriodTo_Month", "OPEKA_KEA_PeriodTo_Year", "OPEKA_KEA_Money", "OPEKA_KOT_AitisiNo", "OPEKA_KOT_State", "OPEKA_KOT_Date", "OPEKA_KOT_Date_Day", "OPEKA_KOT_Date_Month", "OPEKA_KOT_Date_Year", "OPEKA_KOT_Category", "Car_Plate", "Car_Description", "Car_Year", "Car_InsuranceCompany", "Car_InsuranceEndDate", "Car_InsuranceEndDate_Day", "Car_InsuranceEndDate_Month", "Car_InsuranceEndDate_Year", "Child_Surname", "Child_Firstname", "Child_FathersName", "Child_MothersName", "Child_Birthdate", "Child_Birthdate_Day", "Child_Birthdate_Month", "Child_Birthdate_Year", "Child_AMKA", "Child_AFM", "Child_EducationType%", "Child_Gender%", "Child_UniversityID", "Child_IEKRegistrationDate", "Child_IEKRegistrationDate_Day", "Child_IEKRegistrationDate_Month", "Child_IEKRegistrationDate_Year", "Child_SchoolID", "Child_SchoolName", "Child_SchoolClass", "Child_SchoolYear", "Child_SchoolEndDate", "Child_SchoolEndDate_Day", "Child_SchoolEndDate_Month", "Child_SchoolEndDate_Year", "IDExpirationDate", "IDExpirationDate_Day", "IDExpirationDate_Month", "IDExpirationDate_Year", "AMErgodoti", "-", "Email", "MobilePhone", "IBAN", "IBAN_NOGR", "IBAN_Bank", "-", "InfoTab_AllChildren", "InfoTab_AllCars", "-", "ENTER", "TAB"})
        Me.CommandActions_FieldOrTextComboBox.Location = New System.Drawing.Point(344, 58)
        Me.CommandActions_FieldOrTextComboBox.Name = "CommandActions_FieldOrTextComboBox"
        Me.CommandActions_FieldOrTextComboBox.Size = New System.Drawing.Size(315, 24)
        Me.CommandActions_FieldOrTextComboBox.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(268, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 23)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Ενέργεια:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommandActions_TypeComboBox
        '
        Me.CommandActions_TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CommandActions_TypeComboBox.FormattingEnabled = True
        Me.CommandActions_TypeComboBox.Items.AddRange(New Object() {"link", "field", "presskey", "waitingmessage", "selectchoice", "-", "choosefromlist_child", "choosefromlist_car"})
        Me.CommandActions_TypeComboBox.Location = New System.Drawing.Point(97, 57)
        Me.CommandActions_TypeComboBox.Name = "CommandActions_TypeComboBox"
        Me.CommandActions_TypeComboBox.Size = New System.Drawing.Size(165, 24)
        Me.CommandActions_TypeComboBox.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(21, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Είδος:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommandActionsEditListView
        '
        Me.CommandActionsEditListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.CommandActionsEditListView.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CommandActionsEditListView.FullRowSelect = True
        Me.CommandActionsEditListView.GridLines = True
        Me.CommandActionsEditListView.HideSelection = False
        Me.CommandActionsEditListView.Location = New System.Drawing.Point(3, 98)
        Me.CommandActionsEditListView.MultiSelect = False
        Me.CommandActionsEditListView.Name = "CommandActionsEditListView"
        Me.CommandActionsEditListView.ShowItemToolTips = True
        Me.CommandActionsEditListView.Size = New System.Drawing.Size(782, 244)
        Me.CommandActionsEditListView.TabIndex = 1
        Me.CommandActionsEditListView.UseCompatibleStateImageBehavior = False
        Me.CommandActionsEditListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Είδος"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Ενέργεια"
        '
        'CommandEdit_TypeComboBox
        '
        Me.CommandEdit_TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CommandEdit_TypeComboBox.FormattingEnabled = True
        Me.CommandEdit_TypeComboBox.Items.AddRange(New Object() {"info", "action", "login", "-", "addinfo"})
        Me.CommandEdit_TypeComboBox.Location = New System.Drawing.Point(108, 82)
        Me.CommandEdit_TypeComboBox.Name = "CommandEdit_TypeComboBox"
        Me.CommandEdit_TypeComboBox.Size = New System.Drawing.Size(175, 24)
        Me.CommandEdit_TypeComboBox.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Τύπος:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommandEdit_InfoTextBox
        '
        Me.CommandEdit_InfoTextBox.Location = New System.Drawing.Point(108, 54)
        Me.CommandEdit_InfoTextBox.Name = "CommandEdit_InfoTextBox"
        Me.CommandEdit_InfoTextBox.Size = New System.Drawing.Size(437, 22)
        Me.CommandEdit_InfoTextBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Οδηγίες:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommandsEditListView
        '
        Me.CommandsEditListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.CommandsEditListView.FullRowSelect = True
        Me.CommandsEditListView.GridLines = True
        Me.CommandsEditListView.HideSelection = False
        Me.CommandsEditListView.Location = New System.Drawing.Point(6, 86)
        Me.CommandsEditListView.MultiSelect = False
        Me.CommandsEditListView.Name = "CommandsEditListView"
        Me.CommandsEditListView.ShowItemToolTips = True
        Me.CommandsEditListView.Size = New System.Drawing.Size(845, 175)
        Me.CommandsEditListView.TabIndex = 0
        Me.CommandsEditListView.UseCompatibleStateImageBehavior = False
        Me.CommandsEditListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Οδηγίες"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Τύπος"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Εντολή"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalFilesToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 781)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1178, 26)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TotalFilesToolStripStatusLabel
        '
        Me.TotalFilesToolStripStatusLabel.Name = "TotalFilesToolStripStatusLabel"
        Me.TotalFilesToolStripStatusLabel.Size = New System.Drawing.Size(134, 20)
        Me.TotalFilesToolStripStatusLabel.Text = "Σύνολο αρχείων: 0"
        '
        'AdminCommandsFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1178, 807)
        Me.Controls.Add(Me.CommandsEditGroupBox)
        Me.Controls.Add(Me.FilesListGroupBox)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.FirefoxMTFToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AdminCommandsFiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Διαχείριση αρχείων εντολών"
        Me.FirefoxMTFToolStrip.ResumeLayout(False)
        Me.FirefoxMTFToolStrip.PerformLayout()
        Me.FilesListGroupBox.ResumeLayout(False)
        Me.FilesListGroupBox.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.CommandsEditGroupBox.ResumeLayout(False)
        Me.CommandsEditGroupBox.PerformLayout()
        Me.CommandsEditToolStrip.ResumeLayout(False)
        Me.CommandsEditToolStrip.PerformLayout()
        Me.CommandEditGroupBox.ResumeLayout(False)
        Me.CommandEditGroupBox.PerformLayout()
        Me.CommandEditToolStrip.ResumeLayout(False)
        Me.CommandEditToolStrip.PerformLayout()
        Me.CommandActionsGroupBox.ResumeLayout(False)
        Me.CommandActionsGroupBox.PerformLayout()
        Me.CommandActionsToolStrip.ResumeLayout(False)
        Me.CommandActionsToolStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FirefoxMTFToolStrip As ToolStrip
    Friend WithEvents ServiceOpenExternalToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents GoBackToolStripButton As ToolStripButton
    Friend WithEvents GoForwardToolStripButton As ToolStripButton
    Friend WithEvents ServiceHelpToolStripButton As ToolStripButton
    Friend WithEvents FilesListGroupBox As GroupBox
    Friend WithEvents FilesListBox As ListBox
    Friend WithEvents CommandsEditGroupBox As GroupBox
    Friend WithEvents CommandEditGroupBox As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CommandEdit_InfoTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CommandsEditListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents CommandEdit_TypeComboBox As ComboBox
    Friend WithEvents CommandsEdit_LoginComboBox As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CommandActionsGroupBox As GroupBox
    Friend WithEvents CommandActions_TypeComboBox As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CommandActionsEditListView As ListView
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents CommandActions_FieldOrTextComboBox As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CommandActionsToolStrip As ToolStrip
    Friend WithEvents CommandActions_OKToolStripButton As ToolStripButton
    Friend WithEvents CommandEditToolStrip As ToolStrip
    Friend WithEvents CommandEdit_OKToolStripButton As ToolStripButton
    Friend WithEvents CommandsEditToolStrip As ToolStrip
    Friend WithEvents CommandsEdit_SaveToolStripButton As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents FilesListActions_AddNewToolStripButton As ToolStripButton
    Friend WithEvents CommandsEdit_FilenameToolStripLabel As ToolStripLabel
    Friend WithEvents CommandsEdit_MoveDownToolStripButton As ToolStripButton
    Friend WithEvents CommandsEdit_MoveUpToolStripButton As ToolStripButton
    Friend WithEvents CommandsActions_MoveDownToolStripButton As ToolStripButton
    Friend WithEvents CommandsActions_MoveUpToolStripButton As ToolStripButton
    Friend WithEvents CommandsEdit_DeleteToolStripButton As ToolStripButton
    Friend WithEvents CommandActions_DeleteToolStripButton As ToolStripButton
    Friend WithEvents CommandActions_AddEnterToolStripButton As ToolStripButton
    Friend WithEvents CommandActions_AddTABToolStripButton As ToolStripButton
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TotalFilesToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents CommandEdit_ClearToolStripButton As ToolStripButton
    Friend WithEvents CommandsEdit_SaveAsToolStripButton As ToolStripButton
    Friend WithEvents CommandsEdit_LoginStepToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents CommandsEdit_DuplicateToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents CommandsEdit_CreateLogLineToolStripButton As ToolStripButton
    Friend WithEvents CommandsEdit_ShowLogFileToolStripButton As ToolStripButton
    Friend WithEvents CommandActions_CreateSelectStringToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents FilesListActions_SearchToolStripTextBox As ToolStripTextBox
    Friend WithEvents FilesListActions_CopyToAnotherFileToolStripButton As ToolStripButton
    Friend WithEvents FilesListActions_SaveFileDialog As SaveFileDialog
    Friend WithEvents FilesListActions_OpenServicesDirToolStripButton As ToolStripButton
End Class
