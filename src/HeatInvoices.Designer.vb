<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeatInvoices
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HeatInvoices))
        Me.HeatInvoicesToolStrip = New System.Windows.Forms.ToolStrip()
        Me.HeatInvoices_AddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoices_CopyNewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoices_EditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoices_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HeatInvoices_SetAsDoneToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoices_SetAsNotDoneToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HeatInvoices_OpenAttachmentToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HeatInvoices_SearchYearToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.HeatInvoices_SearchNameToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.HeatInvoices_RefreshNamesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoices_SearchToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoices_SendToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HeatInvoicesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.HeatIncoicesContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HeatInvoicesMenu_SendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.HeatInvoicesMenu_AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeatInvoicesMenu_CopyNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeatInvoicesMenu_EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeatInvoicesMenu_DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.HeatInvoicesMenu_SetAsDoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.HeatInvoicesMenu_OpenAttachmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileTypesImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TotalsToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.HeatInvoicesToolStrip.SuspendLayout()
        Me.HeatIncoicesContextMenuStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeatInvoicesToolStrip
        '
        Me.HeatInvoicesToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.HeatInvoicesToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HeatInvoices_AddToolStripButton, Me.HeatInvoices_CopyNewToolStripButton, Me.HeatInvoices_EditToolStripButton, Me.HeatInvoices_DeleteToolStripButton, Me.ToolStripSeparator1, Me.HeatInvoices_SetAsDoneToolStripButton, Me.HeatInvoices_SetAsNotDoneToolStripButton, Me.ToolStripSeparator2, Me.HeatInvoices_OpenAttachmentToolStripButton, Me.ToolStripSeparator5, Me.HeatInvoices_SearchYearToolStripComboBox, Me.HeatInvoices_SearchNameToolStripComboBox, Me.HeatInvoices_RefreshNamesToolStripButton, Me.HeatInvoices_SearchToolStripButton, Me.HeatInvoices_SendToolStripButton})
        Me.HeatInvoicesToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.HeatInvoicesToolStrip.Name = "HeatInvoicesToolStrip"
        Me.HeatInvoicesToolStrip.Size = New System.Drawing.Size(980, 39)
        Me.HeatInvoicesToolStrip.TabIndex = 2
        Me.HeatInvoicesToolStrip.Text = "ToolStrip1"
        '
        'HeatInvoices_AddToolStripButton
        '
        Me.HeatInvoices_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_AddToolStripButton.Image = My.Resources.Resources.add16
        Me.HeatInvoices_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_AddToolStripButton.Name = "HeatInvoices_AddToolStripButton"
        Me.HeatInvoices_AddToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_AddToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoices_AddToolStripButton.ToolTipText = "Προσθήκη"
        '
        'HeatInvoices_CopyNewToolStripButton
        '
        Me.HeatInvoices_CopyNewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_CopyNewToolStripButton.Image = My.Resources.Resources.copy16
        Me.HeatInvoices_CopyNewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_CopyNewToolStripButton.Name = "HeatInvoices_CopyNewToolStripButton"
        Me.HeatInvoices_CopyNewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_CopyNewToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoices_CopyNewToolStripButton.ToolTipText = "Αντιγραφή ως Νέο"
        '
        'HeatInvoices_EditToolStripButton
        '
        Me.HeatInvoices_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.HeatInvoices_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_EditToolStripButton.Name = "HeatInvoices_EditToolStripButton"
        Me.HeatInvoices_EditToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_EditToolStripButton.Text = "ToolStripButton2"
        Me.HeatInvoices_EditToolStripButton.ToolTipText = "Επεξεργασία"
        '
        'HeatInvoices_DeleteToolStripButton
        '
        Me.HeatInvoices_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.HeatInvoices_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_DeleteToolStripButton.Name = "HeatInvoices_DeleteToolStripButton"
        Me.HeatInvoices_DeleteToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_DeleteToolStripButton.Text = "ToolStripButton3"
        Me.HeatInvoices_DeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'HeatInvoices_SetAsDoneToolStripButton
        '
        Me.HeatInvoices_SetAsDoneToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_SetAsDoneToolStripButton.Image = My.Resources.Resources.task_done
        Me.HeatInvoices_SetAsDoneToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_SetAsDoneToolStripButton.Name = "HeatInvoices_SetAsDoneToolStripButton"
        Me.HeatInvoices_SetAsDoneToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_SetAsDoneToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoices_SetAsDoneToolStripButton.ToolTipText = "Επισήμανση ως υποβληθέν"
        '
        'HeatInvoices_SetAsNotDoneToolStripButton
        '
        Me.HeatInvoices_SetAsNotDoneToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_SetAsNotDoneToolStripButton.Image = My.Resources.Resources.task_not_done
        Me.HeatInvoices_SetAsNotDoneToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_SetAsNotDoneToolStripButton.Name = "HeatInvoices_SetAsNotDoneToolStripButton"
        Me.HeatInvoices_SetAsNotDoneToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_SetAsNotDoneToolStripButton.Text = "ToolStripButton2"
        Me.HeatInvoices_SetAsNotDoneToolStripButton.ToolTipText = "Επισήμανση ως μη υποβληθέν"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'HeatInvoices_OpenAttachmentToolStripButton
        '
        Me.HeatInvoices_OpenAttachmentToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_OpenAttachmentToolStripButton.Image = My.Resources.Resources.openfile32
        Me.HeatInvoices_OpenAttachmentToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_OpenAttachmentToolStripButton.Name = "HeatInvoices_OpenAttachmentToolStripButton"
        Me.HeatInvoices_OpenAttachmentToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_OpenAttachmentToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoices_OpenAttachmentToolStripButton.ToolTipText = "Άνοιγμα αρχείου"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'HeatInvoices_SearchYearToolStripComboBox
        '
        Me.HeatInvoices_SearchYearToolStripComboBox.Name = "HeatInvoices_SearchYearToolStripComboBox"
        Me.HeatInvoices_SearchYearToolStripComboBox.Size = New System.Drawing.Size(121, 39)
        Me.HeatInvoices_SearchYearToolStripComboBox.ToolTipText = "Αναζήτηση έτους"
        '
        'HeatInvoices_SearchNameToolStripComboBox
        '
        Me.HeatInvoices_SearchNameToolStripComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.HeatInvoices_SearchNameToolStripComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.HeatInvoices_SearchNameToolStripComboBox.Name = "HeatInvoices_SearchNameToolStripComboBox"
        Me.HeatInvoices_SearchNameToolStripComboBox.Size = New System.Drawing.Size(220, 39)
        Me.HeatInvoices_SearchNameToolStripComboBox.ToolTipText = "Αναζήτηση ονόματος"
        '
        'HeatInvoices_RefreshNamesToolStripButton
        '
        Me.HeatInvoices_RefreshNamesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_RefreshNamesToolStripButton.Image = My.Resources.Resources.refresh32
        Me.HeatInvoices_RefreshNamesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_RefreshNamesToolStripButton.Name = "HeatInvoices_RefreshNamesToolStripButton"
        Me.HeatInvoices_RefreshNamesToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_RefreshNamesToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoices_RefreshNamesToolStripButton.ToolTipText = "Φόρτωση λίστας ονομάτων"
        '
        'HeatInvoices_SearchToolStripButton
        '
        Me.HeatInvoices_SearchToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_SearchToolStripButton.Image = My.Resources.Resources.searchservice16
        Me.HeatInvoices_SearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_SearchToolStripButton.Name = "HeatInvoices_SearchToolStripButton"
        Me.HeatInvoices_SearchToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_SearchToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoices_SearchToolStripButton.ToolTipText = "Αναζήτηση"
        '
        'HeatInvoices_SendToolStripButton
        '
        Me.HeatInvoices_SendToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HeatInvoices_SendToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HeatInvoices_SendToolStripButton.Image = My.Resources.Resources.logos_aade
        Me.HeatInvoices_SendToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeatInvoices_SendToolStripButton.Name = "HeatInvoices_SendToolStripButton"
        Me.HeatInvoices_SendToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HeatInvoices_SendToolStripButton.Text = "ToolStripButton1"
        Me.HeatInvoices_SendToolStripButton.ToolTipText = "Αποστολή παραστατικών σε ΑΑΔΕ"
        '
        'HeatInvoicesListView
        '
        Me.HeatInvoicesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.HeatInvoicesListView.ContextMenuStrip = Me.HeatIncoicesContextMenuStrip
        Me.HeatInvoicesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeatInvoicesListView.FullRowSelect = True
        Me.HeatInvoicesListView.GridLines = True
        Me.HeatInvoicesListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.HeatInvoicesListView.HideSelection = False
        Me.HeatInvoicesListView.Location = New System.Drawing.Point(0, 39)
        Me.HeatInvoicesListView.Name = "HeatInvoicesListView"
        Me.HeatInvoicesListView.Size = New System.Drawing.Size(980, 511)
        Me.HeatInvoicesListView.SmallImageList = Me.FileTypesImageList
        Me.HeatInvoicesListView.TabIndex = 3
        Me.HeatInvoicesListView.UseCompatibleStateImageBehavior = False
        Me.HeatInvoicesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Έτος"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Όνομα"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Αρ.. παραστατικού"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Όνομα εταιρίας"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ΑΦΜ εταιρίας"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Ημερ/νία παραστατικού"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Ποσό"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Παραστατικό κοινοχρήστων"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ΑΦΜ διαχειριστή κοινοχρήστων"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Ποσό διαμέρισματος"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ID"
        Me.ColumnHeader11.Width = 0
        '
        'HeatIncoicesContextMenuStrip
        '
        Me.HeatIncoicesContextMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.HeatIncoicesContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HeatInvoicesMenu_SendToolStripMenuItem, Me.ToolStripSeparator3, Me.HeatInvoicesMenu_AddToolStripMenuItem, Me.HeatInvoicesMenu_CopyNewToolStripMenuItem, Me.HeatInvoicesMenu_EditToolStripMenuItem, Me.HeatInvoicesMenu_DeleteToolStripMenuItem, Me.ToolStripSeparator4, Me.HeatInvoicesMenu_SetAsDoneToolStripMenuItem, Me.HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem, Me.ToolStripSeparator6, Me.HeatInvoicesMenu_OpenAttachmentToolStripMenuItem})
        Me.HeatIncoicesContextMenuStrip.Name = "HeatIncoicesContextMenuStrip"
        Me.HeatIncoicesContextMenuStrip.Size = New System.Drawing.Size(289, 230)
        '
        'HeatInvoicesMenu_SendToolStripMenuItem
        '
        Me.HeatInvoicesMenu_SendToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.HeatInvoicesMenu_SendToolStripMenuItem.Name = "HeatInvoicesMenu_SendToolStripMenuItem"
        Me.HeatInvoicesMenu_SendToolStripMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.HeatInvoicesMenu_SendToolStripMenuItem.Text = "Υποβολή"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(285, 6)
        '
        'HeatInvoicesMenu_AddToolStripMenuItem
        '
        Me.HeatInvoicesMenu_AddToolStripMenuItem.Image = My.Resources.Resources.add16
        Me.HeatInvoicesMenu_AddToolStripMenuItem.Name = "HeatInvoicesMenu_AddToolStripMenuItem"
        Me.HeatInvoicesMenu_AddToolStripMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.HeatInvoicesMenu_AddToolStripMenuItem.Text = "Προσθήκη"
        '
        'HeatInvoicesMenu_CopyNewToolStripMenuItem
        '
        Me.HeatInvoicesMenu_CopyNewToolStripMenuItem.Image = My.Resources.Resources.copy16
        Me.HeatInvoicesMenu_CopyNewToolStripMenuItem.Name = "HeatInvoicesMenu_CopyNewToolStripMenuItem"
        Me.HeatInvoicesMenu_CopyNewToolStripMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.HeatInvoicesMenu_CopyNewToolStripMenuItem.Text = "Αντιγραφή ως Νέο"
        '
        'HeatInvoicesMenu_EditToolStripMenuItem
        '
        Me.HeatInvoicesMenu_EditToolStripMenuItem.Image = My.Resources.Resources.edit16
        Me.HeatInvoicesMenu_EditToolStripMenuItem.Name = "HeatInvoicesMenu_EditToolStripMenuItem"
        Me.HeatInvoicesMenu_EditToolStripMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.HeatInvoicesMenu_EditToolStripMenuItem.Text = "Επεξεργασία"
        '
        'HeatInvoicesMenu_DeleteToolStripMenuItem
        '
        Me.HeatInvoicesMenu_DeleteToolStripMenuItem.Image = My.Resources.Resources.delete16
        Me.HeatInvoicesMenu_DeleteToolStripMenuItem.Name = "HeatInvoicesMenu_DeleteToolStripMenuItem"
        Me.HeatInvoicesMenu_DeleteToolStripMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.HeatInvoicesMenu_DeleteToolStripMenuItem.Text = "Διαγραφή"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(285, 6)
        '
        'HeatInvoicesMenu_SetAsDoneToolStripMenuItem
        '
        Me.HeatInvoicesMenu_SetAsDoneToolStripMenuItem.Image = My.Resources.Resources.task_done
        Me.HeatInvoicesMenu_SetAsDoneToolStripMenuItem.Name = "HeatInvoicesMenu_SetAsDoneToolStripMenuItem"
        Me.HeatInvoicesMenu_SetAsDoneToolStripMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.HeatInvoicesMenu_SetAsDoneToolStripMenuItem.Text = "Επισήμανση ως υποβληθέν"
        '
        'HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem
        '
        Me.HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem.Image = My.Resources.Resources.task_not_done
        Me.HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem.Name = "HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem"
        Me.HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem.Text = "Επισήμανση ως μη υποβληθέν"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(285, 6)
        '
        'HeatInvoicesMenu_OpenAttachmentToolStripMenuItem
        '
        Me.HeatInvoicesMenu_OpenAttachmentToolStripMenuItem.Image = My.Resources.Resources.openfile32
        Me.HeatInvoicesMenu_OpenAttachmentToolStripMenuItem.Name = "HeatInvoicesMenu_OpenAttachmentToolStripMenuItem"
        Me.HeatInvoicesMenu_OpenAttachmentToolStripMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.HeatInvoicesMenu_OpenAttachmentToolStripMenuItem.Text = "Άνοιγμα παραστατικού"
        '
        'FileTypesImageList
        '
        Me.FileTypesImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.FileTypesImageList.ImageSize = New System.Drawing.Size(24, 24)
        Me.FileTypesImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalsToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 550)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(980, 26)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TotalsToolStripStatusLabel
        '
        Me.TotalsToolStripStatusLabel.Name = "TotalsToolStripStatusLabel"
        Me.TotalsToolStripStatusLabel.Size = New System.Drawing.Size(86, 20)
        Me.TotalsToolStripStatusLabel.Text = "0 εγγραφές"
        '
        'HeatInvoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 576)
        Me.Controls.Add(Me.HeatInvoicesListView)
        Me.Controls.Add(Me.HeatInvoicesToolStrip)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "HeatInvoices"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Παραστατικά επιδόματος θέρμανσης"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.HeatInvoicesToolStrip.ResumeLayout(False)
        Me.HeatInvoicesToolStrip.PerformLayout()
        Me.HeatIncoicesContextMenuStrip.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HeatInvoicesToolStrip As ToolStrip
    Friend WithEvents HeatInvoices_AddToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoices_EditToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoices_DeleteToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents HeatInvoices_CopyNewToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents HeatInvoices_SearchYearToolStripComboBox As ToolStripComboBox
    Friend WithEvents HeatInvoices_SearchNameToolStripComboBox As ToolStripComboBox
    Friend WithEvents HeatInvoices_SearchToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoicesListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TotalsToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents HeatIncoicesContextMenuStrip As ContextMenuStrip
    Friend WithEvents HeatInvoicesMenu_AddToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HeatInvoicesMenu_CopyNewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HeatInvoicesMenu_EditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HeatInvoicesMenu_DeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents HeatInvoicesMenu_SendToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HeatInvoices_SendToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoices_SetAsDoneToolStripButton As ToolStripButton
    Friend WithEvents HeatInvoices_SetAsNotDoneToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents HeatInvoicesMenu_SetAsDoneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HeatInvoices_OpenAttachmentToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents HeatInvoicesMenu_OpenAttachmentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FileTypesImageList As ImageList
    Friend WithEvents HeatInvoices_RefreshNamesToolStripButton As ToolStripButton
End Class
