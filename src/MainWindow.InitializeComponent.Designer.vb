Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.MainActionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Main_SettingsToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SettingsAndSystem_SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsAndSystem_ChangePassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsAndSystem_BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsAndSystem_RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Main_ToolsToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Tools_InsertClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_ExportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tools_CheckNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_DetaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetInfoFromAMKAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tools_UserHeatInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_UserCheckKartaErgasiasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_UserCheckKartaAnergiasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tools_SearchAdvencedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_DatesInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tools_AFMSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_TKSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_DocumentsToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Documents_AllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Documents_ShowAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Documents_YDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Documents_ExousiodotisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Documents_FormClientPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Main_ServicesToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Main_ServicesSearchToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Main_FacebookToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Main_WebpageToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Main_CommentsToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Comments_FeedbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Comments_NewServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Comments_AppBugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Comments_ServiceBugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_TutorialsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Main_BlogToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Main_AdminToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AdminTools_ServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminTools_CommandsFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdminTools_RunUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminTools_SetDatabaseVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminTools_CreateServicesUpdateFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminTools_DownloadsCounterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdminTools_TextInPiecesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminTools_TestBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminTools_ShowSeleniuimBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdminTools_CopyNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminTools_TransferMTFAdminToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainTotalsStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.TotalUsersToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TotalUsersMessagesToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.UsersTabPage = New System.Windows.Forms.TabPage()
        Me.MainUsersListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.UsersContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UsersActions_SwitchSoulmateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsersActions_LastUsedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersActions_FavoritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsersActions_AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersActions_EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersActions_DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserActions_UserToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserToolsMenu_CheckDCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserToolsMenu_CheckAIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserToolsMenu_CheckKAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserToolsMenu_CheckMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserToolsMenu_CheckDebtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserActions_UserListsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserActions_ClientFormsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserActions_ExportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsersActions_MessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersActions_AddUsersMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersActionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.UsersActions_AddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersActions_EditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersActions_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserActions_SearrchToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.UserActions_SearchToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.UserActions_SearchOKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UserActions_SearchCategoriesToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.UserActions_EraseSearchToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserActions_ShowAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserActions_TaxisnetMessagesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersActions_AddToUserMessagesListToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UserActions_SaveDataToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchForUsersMessagesTabPage = New System.Windows.Forms.TabPage()
        Me.UsersMessagesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.UsersMessagesContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UsersMessages_MessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserMessages_DebtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsersMessages_DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsersMessages_RunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersMessages_RunDebtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersMessages_StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsersMessages_SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersMessages_SelectNoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.UsersMessages_RunToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.RunCheck_MessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunCheck_DebtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersMessages_StopToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserMessages_MessagesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UserMessages_DebtsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsersMessages_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsersMessages_SelectAlloolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersMessages_SelectNoneToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersMessages_TutorialToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersMessagesProgressBar = New System.Windows.Forms.ProgressBar()
        Me.ChangesTabPage = New System.Windows.Forms.TabPage()
        Me.Updates_ServicesGroupBox = New System.Windows.Forms.GroupBox()
        Me.ChangesServicesTextBox = New System.Windows.Forms.TextBox()
        Me.Updates_AppGroupBox = New System.Windows.Forms.GroupBox()
        Me.ChangesRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.MainImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDocuments = New System.Drawing.Printing.PrintDocument()
        Me.FormsPrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.FormsPrintDialog = New System.Windows.Forms.PrintDialog()
        Me.UpdateBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UsersMessagesTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RestoreOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.BackupSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.UserToolsMenu_HeatInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainActionsToolStrip.SuspendLayout()
        Me.MainTotalsStatusStrip.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.UsersTabPage.SuspendLayout()
        Me.UsersContextMenuStrip.SuspendLayout()
        Me.UsersActionsToolStrip.SuspendLayout()
        Me.SearchForUsersMessagesTabPage.SuspendLayout()
        Me.UsersMessagesContextMenuStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ChangesTabPage.SuspendLayout()
        Me.Updates_ServicesGroupBox.SuspendLayout()
        Me.Updates_AppGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainActionsToolStrip
        '
        Me.MainActionsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.MainActionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Main_SettingsToolStripDropDownButton, Me.ToolStripSeparator1, Me.Main_ToolsToolStripDropDownButton, Me.Main_DocumentsToolStripDropDownButton, Me.ToolStripSeparator14, Me.Main_ServicesToolStripDropDownButton, Me.Main_ServicesSearchToolStripButton, Me.Main_FacebookToolStripButton, Me.Main_WebpageToolStripButton, Me.ToolStripSeparator18, Me.Main_CommentsToolStripDropDownButton, Me.Main_TutorialsToolStripButton, Me.Main_BlogToolStripButton, Me.Main_AdminToolStripDropDownButton})
        Me.MainActionsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainActionsToolStrip.Name = "MainActionsToolStrip"
        Me.MainActionsToolStrip.Size = New System.Drawing.Size(1001, 59)
        Me.MainActionsToolStrip.TabIndex = 0
        Me.MainActionsToolStrip.Text = "ToolStrip1"
        '
        'Main_SettingsToolStripDropDownButton
        '
        Me.Main_SettingsToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsAndSystem_SettingsToolStripMenuItem, Me.SettingsAndSystem_ChangePassToolStripMenuItem, Me.ToolStripSeparator19, Me.SettingsAndSystem_BackupToolStripMenuItem, Me.SettingsAndSystem_RestoreToolStripMenuItem})
        Me.Main_SettingsToolStripDropDownButton.Image = My.Resources.Resources.settings_bw_32
        Me.Main_SettingsToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_SettingsToolStripDropDownButton.Name = "Main_SettingsToolStripDropDownButton"
        Me.Main_SettingsToolStripDropDownButton.Size = New System.Drawing.Size(88, 56)
        Me.Main_SettingsToolStripDropDownButton.Text = "Ρυθμίσεις"
        Me.Main_SettingsToolStripDropDownButton.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.Main_SettingsToolStripDropDownButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_SettingsToolStripDropDownButton.ToolTipText = "Ρυθμίσεις και Σύστημα"
        '
        'SettingsAndSystem_SettingsToolStripMenuItem
        '
        Me.SettingsAndSystem_SettingsToolStripMenuItem.Image = My.Resources.Resources.settings_bw_32
        Me.SettingsAndSystem_SettingsToolStripMenuItem.Name = "SettingsAndSystem_SettingsToolStripMenuItem"
        Me.SettingsAndSystem_SettingsToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.SettingsAndSystem_SettingsToolStripMenuItem.Text = "Ρυθμίσεις"
        '
        'SettingsAndSystem_ChangePassToolStripMenuItem
        '
        Me.SettingsAndSystem_ChangePassToolStripMenuItem.Image = My.Resources.Resources.change_password32
        Me.SettingsAndSystem_ChangePassToolStripMenuItem.Name = "SettingsAndSystem_ChangePassToolStripMenuItem"
        Me.SettingsAndSystem_ChangePassToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.SettingsAndSystem_ChangePassToolStripMenuItem.Text = "Αλλαγή κωδικού εισόδου"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(300, 6)
        '
        'SettingsAndSystem_BackupToolStripMenuItem
        '
        Me.SettingsAndSystem_BackupToolStripMenuItem.Image = My.Resources.Resources.backup32
        Me.SettingsAndSystem_BackupToolStripMenuItem.Name = "SettingsAndSystem_BackupToolStripMenuItem"
        Me.SettingsAndSystem_BackupToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.SettingsAndSystem_BackupToolStripMenuItem.Text = "Αντίγραφο ασφαλείας (Backup)"
        '
        'SettingsAndSystem_RestoreToolStripMenuItem
        '
        Me.SettingsAndSystem_RestoreToolStripMenuItem.Image = My.Resources.Resources.restore32
        Me.SettingsAndSystem_RestoreToolStripMenuItem.Name = "SettingsAndSystem_RestoreToolStripMenuItem"
        Me.SettingsAndSystem_RestoreToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.SettingsAndSystem_RestoreToolStripMenuItem.Text = "Επαναφορά (Restore)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 59)
        '
        'Main_ToolsToolStripDropDownButton
        '
        Me.Main_ToolsToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tools_InsertClientsToolStripMenuItem, Me.Tools_ExportDataToolStripMenuItem, Me.ToolStripSeparator20, Me.Tools_CheckNumberToolStripMenuItem, Me.Tools_DetaxToolStripMenuItem, Me.GetInfoFromAMKAToolStripMenuItem, Me.ToolStripSeparator3, Me.Tools_UserHeatInvoicesToolStripMenuItem, Me.Tools_UserCheckKartaErgasiasToolStripMenuItem, Me.Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem, Me.Tools_UserCheckKartaAnergiasToolStripMenuItem, Me.ToolStripSeparator25, Me.Tools_SearchAdvencedToolStripMenuItem, Me.Tools_DatesInfoToolStripMenuItem, Me.ToolStripSeparator28, Me.Tools_AFMSearchToolStripMenuItem, Me.Tools_TKSearchToolStripMenuItem, Me.Tools_CheckIBANBanksToolStripMenuItem})
        Me.Main_ToolsToolStripDropDownButton.Image = My.Resources.Resources.features32
        Me.Main_ToolsToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_ToolsToolStripDropDownButton.Name = "Main_ToolsToolStripDropDownButton"
        Me.Main_ToolsToolStripDropDownButton.Size = New System.Drawing.Size(84, 56)
        Me.Main_ToolsToolStripDropDownButton.Text = "Εργαλεία"
        Me.Main_ToolsToolStripDropDownButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_ToolsToolStripDropDownButton.ToolTipText = "Εργαλεία"
        '
        'Tools_InsertClientsToolStripMenuItem
        '
        Me.Tools_InsertClientsToolStripMenuItem.Image = My.Resources.Resources.addclientstodatabase32
        Me.Tools_InsertClientsToolStripMenuItem.Name = "Tools_InsertClientsToolStripMenuItem"
        Me.Tools_InsertClientsToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_InsertClientsToolStripMenuItem.Text = "Εισαγωγή πελατών από αρχείο"
        '
        'Tools_ExportDataToolStripMenuItem
        '
        Me.Tools_ExportDataToolStripMenuItem.Image = My.Resources.Resources.export32
        Me.Tools_ExportDataToolStripMenuItem.Name = "Tools_ExportDataToolStripMenuItem"
        Me.Tools_ExportDataToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_ExportDataToolStripMenuItem.Text = "Εξαγωγή δεδομένων πελάτη"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(392, 6)
        '
        'Tools_CheckNumberToolStripMenuItem
        '
        Me.Tools_CheckNumberToolStripMenuItem.Image = My.Resources.Resources.features32
        Me.Tools_CheckNumberToolStripMenuItem.Name = "Tools_CheckNumberToolStripMenuItem"
        Me.Tools_CheckNumberToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_CheckNumberToolStripMenuItem.Text = "Έλεγχος ορθότητας ΑΦΜ/ΑΜΚΑ/IBAN"
        '
        'Tools_DetaxToolStripMenuItem
        '
        Me.Tools_DetaxToolStripMenuItem.Image = My.Resources.Resources.features32
        Me.Tools_DetaxToolStripMenuItem.Name = "Tools_DetaxToolStripMenuItem"
        Me.Tools_DetaxToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_DetaxToolStripMenuItem.Text = "Αποφορολόγηση"
        '
        'GetInfoFromAMKAToolStripMenuItem
        '
        Me.GetInfoFromAMKAToolStripMenuItem.Image = My.Resources.Resources.features32
        Me.GetInfoFromAMKAToolStripMenuItem.Name = "GetInfoFromAMKAToolStripMenuItem"
        Me.GetInfoFromAMKAToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.GetInfoFromAMKAToolStripMenuItem.Text = "Στοιχεία βάσει ΑΜΚΑ ή ΑΦΜ"
        Me.GetInfoFromAMKAToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(392, 6)
        '
        'Tools_UserHeatInvoicesToolStripMenuItem
        '
        Me.Tools_UserHeatInvoicesToolStripMenuItem.Image = My.Resources.Resources.invoice64
        Me.Tools_UserHeatInvoicesToolStripMenuItem.Name = "Tools_UserHeatInvoicesToolStripMenuItem"
        Me.Tools_UserHeatInvoicesToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_UserHeatInvoicesToolStripMenuItem.Text = "Παραστατικά επιδόματος θέρμανσης"
        '
        'Tools_UserCheckKartaErgasiasToolStripMenuItem
        '
        Me.Tools_UserCheckKartaErgasiasToolStripMenuItem.Image = My.Resources.Resources.logos_ergani
        Me.Tools_UserCheckKartaErgasiasToolStripMenuItem.Name = "Tools_UserCheckKartaErgasiasToolStripMenuItem"
        Me.Tools_UserCheckKartaErgasiasToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_UserCheckKartaErgasiasToolStripMenuItem.Text = "Ψηφιακή κάρτα εργασίας (για εργοδότες)"
        '
        'Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem
        '
        Me.Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem.Image = My.Resources.Resources.logos_efka
        Me.Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem.Name = "Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem"
        Me.Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem.Text = "Έλεγχος ασφαλιστικής ικανότητας"
        '
        'Tools_UserCheckKartaAnergiasToolStripMenuItem
        '
        Me.Tools_UserCheckKartaAnergiasToolStripMenuItem.Image = My.Resources.Resources.logos_dypa
        Me.Tools_UserCheckKartaAnergiasToolStripMenuItem.Name = "Tools_UserCheckKartaAnergiasToolStripMenuItem"
        Me.Tools_UserCheckKartaAnergiasToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_UserCheckKartaAnergiasToolStripMenuItem.Text = "Έλεγχος δελτίου ανεργίας ΔΥΠΑ"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(392, 6)
        '
        'Tools_SearchAdvencedToolStripMenuItem
        '
        Me.Tools_SearchAdvencedToolStripMenuItem.Image = My.Resources.Resources.searchdatabase32
        Me.Tools_SearchAdvencedToolStripMenuItem.Name = "Tools_SearchAdvencedToolStripMenuItem"
        Me.Tools_SearchAdvencedToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_SearchAdvencedToolStripMenuItem.Text = "Αναζήτηση σε όλα τα πεδία"
        '
        'Tools_DatesInfoToolStripMenuItem
        '
        Me.Tools_DatesInfoToolStripMenuItem.Image = My.Resources.Resources.lists32
        Me.Tools_DatesInfoToolStripMenuItem.Name = "Tools_DatesInfoToolStripMenuItem"
        Me.Tools_DatesInfoToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_DatesInfoToolStripMenuItem.Text = "Λίστες"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(392, 6)
        '
        'Tools_AFMSearchToolStripMenuItem
        '
        Me.Tools_AFMSearchToolStripMenuItem.Image = My.Resources.Resources.webtools32
        Me.Tools_AFMSearchToolStripMenuItem.Name = "Tools_AFMSearchToolStripMenuItem"
        Me.Tools_AFMSearchToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_AFMSearchToolStripMenuItem.Text = "Στοιχεία ΑΦΜ επαγγελματιών (by vrisko.gr)"
        '
        'Tools_TKSearchToolStripMenuItem
        '
        Me.Tools_TKSearchToolStripMenuItem.Image = My.Resources.Resources.webtools32
        Me.Tools_TKSearchToolStripMenuItem.Name = "Tools_TKSearchToolStripMenuItem"
        Me.Tools_TKSearchToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_TKSearchToolStripMenuItem.Text = "Εύρεση ΤΚ (by vrisko.gr)"
        '
        'Tools_CheckIBANBanksToolStripMenuItem
        '
        Me.Tools_CheckIBANBanksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem, Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem, Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem, Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem, Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem})
        Me.Tools_CheckIBANBanksToolStripMenuItem.Image = My.Resources.Resources.webtools32
        Me.Tools_CheckIBANBanksToolStripMenuItem.Name = "Tools_CheckIBANBanksToolStripMenuItem"
        Me.Tools_CheckIBANBanksToolStripMenuItem.Size = New System.Drawing.Size(395, 38)
        Me.Tools_CheckIBANBanksToolStripMenuItem.Text = "Μετατροπή IBAN τραπεζών"
        Me.Tools_CheckIBANBanksToolStripMenuItem.ToolTipText = "Μετατρέψτε από αριθμό λογαριασμού σε IBAN και αντίστροφα"
        '
        'Tools_CheckIBANBanks_EthnikiToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Image = My.Resources.Resources.bankslogo_nbg
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Name = "Tools_CheckIBANBanks_EthnikiToolStripMenuItem"
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Size = New System.Drawing.Size(287, 26)
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Text = "Εθνική Τράπεζα της Ελλάδας"
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.ToolTipText = "Σύνδεση με Εθνική Τράπεζα της Ελλάδας"
        '
        'Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Image = My.Resources.Resources.bankslogo_piraeus
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Name = "Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem"
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Size = New System.Drawing.Size(287, 26)
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Text = "Τράπεζα Πειραιώς"
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.ToolTipText = "Σύνδεση με Τράπεζα Πειραιώς"
        '
        'Tools_CheckIBANBanks_AlphaToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.Image = My.Resources.Resources.bankslogo_alpha
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.Name = "Tools_CheckIBANBanks_AlphaToolStripMenuItem"
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.Size = New System.Drawing.Size(287, 26)
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.Text = "Alpha Bank"
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.ToolTipText = "Σύνδεση με Alpha Bank"
        '
        'Tools_CheckIBANBanks_EurobankToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.Image = My.Resources.Resources.bankslogo_eurobank
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.Name = "Tools_CheckIBANBanks_EurobankToolStripMenuItem"
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.Size = New System.Drawing.Size(287, 26)
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.Text = "Eurobank"
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.ToolTipText = "Σύνδεση με Eurobank"
        '
        'Tools_CheckIBANBanks_AtticaToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.Image = My.Resources.Resources.bankslogo_crediabank
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.Name = "Tools_CheckIBANBanks_AtticaToolStripMenuItem"
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.Size = New System.Drawing.Size(287, 26)
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.Text = "Credia Bank"
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.ToolTipText = "Σύνδεση με Credia Bank"
        '
        'Main_DocumentsToolStripDropDownButton
        '
        Me.Main_DocumentsToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Documents_AllToolStripMenuItem, Me.Documents_ShowAllToolStripMenuItem, Me.Documents_YDToolStripMenuItem, Me.Documents_ExousiodotisiToolStripMenuItem, Me.ToolStripSeparator16, Me.Documents_FormClientPrintToolStripMenuItem})
        Me.Main_DocumentsToolStripDropDownButton.Image = My.Resources.Resources.documents32
        Me.Main_DocumentsToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_DocumentsToolStripDropDownButton.Name = "Main_DocumentsToolStripDropDownButton"
        Me.Main_DocumentsToolStripDropDownButton.Size = New System.Drawing.Size(73, 56)
        Me.Main_DocumentsToolStripDropDownButton.Text = "Έντυπα"
        Me.Main_DocumentsToolStripDropDownButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_DocumentsToolStripDropDownButton.ToolTipText = "Συμπλήρωση εντύπων"
        '
        'Documents_AllToolStripMenuItem
        '
        Me.Documents_AllToolStripMenuItem.Image = My.Resources.Resources.createdocument128
        Me.Documents_AllToolStripMenuItem.Name = "Documents_AllToolStripMenuItem"
        Me.Documents_AllToolStripMenuItem.Size = New System.Drawing.Size(315, 26)
        Me.Documents_AllToolStripMenuItem.Text = "Δημιουργία εντύπων"
        '
        'Documents_ShowAllToolStripMenuItem
        '
        Me.Documents_ShowAllToolStripMenuItem.Image = My.Resources.Resources.documents32
        Me.Documents_ShowAllToolStripMenuItem.Name = "Documents_ShowAllToolStripMenuItem"
        Me.Documents_ShowAllToolStripMenuItem.Size = New System.Drawing.Size(315, 26)
        Me.Documents_ShowAllToolStripMenuItem.Text = "Προβολή καταλόγου εντύπων"
        '
        'Documents_YDToolStripMenuItem
        '
        Me.Documents_YDToolStripMenuItem.Image = My.Resources.Resources.documents32
        Me.Documents_YDToolStripMenuItem.Name = "Documents_YDToolStripMenuItem"
        Me.Documents_YDToolStripMenuItem.Size = New System.Drawing.Size(315, 26)
        Me.Documents_YDToolStripMenuItem.Text = "Υπεύθυνη Δήλωση Ν. 1599/1986"
        Me.Documents_YDToolStripMenuItem.Visible = False
        '
        'Documents_ExousiodotisiToolStripMenuItem
        '
        Me.Documents_ExousiodotisiToolStripMenuItem.Image = My.Resources.Resources.documents32
        Me.Documents_ExousiodotisiToolStripMenuItem.Name = "Documents_ExousiodotisiToolStripMenuItem"
        Me.Documents_ExousiodotisiToolStripMenuItem.Size = New System.Drawing.Size(315, 26)
        Me.Documents_ExousiodotisiToolStripMenuItem.Text = "Εξουσιοδότηση"
        Me.Documents_ExousiodotisiToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(312, 6)
        '
        'Documents_FormClientPrintToolStripMenuItem
        '
        Me.Documents_FormClientPrintToolStripMenuItem.Image = My.Resources.Resources.edit16
        Me.Documents_FormClientPrintToolStripMenuItem.Name = "Documents_FormClientPrintToolStripMenuItem"
        Me.Documents_FormClientPrintToolStripMenuItem.Size = New System.Drawing.Size(315, 26)
        Me.Documents_FormClientPrintToolStripMenuItem.Text = "Επεξεργασία φόρμας εκτύπωσης"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 59)
        '
        'Main_ServicesToolStripDropDownButton
        '
        Me.Main_ServicesToolStripDropDownButton.Image = My.Resources.Resources.webservices32
        Me.Main_ServicesToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_ServicesToolStripDropDownButton.Name = "Main_ServicesToolStripDropDownButton"
        Me.Main_ServicesToolStripDropDownButton.Size = New System.Drawing.Size(92, 56)
        Me.Main_ServicesToolStripDropDownButton.Text = "Υπηρεσίες"
        Me.Main_ServicesToolStripDropDownButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_ServicesToolStripDropDownButton.ToolTipText = "Υπηρεσίες"
        '
        'Main_ServicesSearchToolStripButton
        '
        Me.Main_ServicesSearchToolStripButton.Image = My.Resources.Resources.searchservice32
        Me.Main_ServicesSearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_ServicesSearchToolStripButton.Name = "Main_ServicesSearchToolStripButton"
        Me.Main_ServicesSearchToolStripButton.Size = New System.Drawing.Size(90, 56)
        Me.Main_ServicesSearchToolStripButton.Text = "Αναζήτηση"
        Me.Main_ServicesSearchToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_ServicesSearchToolStripButton.ToolTipText = "Αναζήτηση και Αγαπημένες υπηρεσίες"
        '
        'Main_FacebookToolStripButton
        '
        Me.Main_FacebookToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_FacebookToolStripButton.Image = My.Resources.Resources.facebook32
        Me.Main_FacebookToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_FacebookToolStripButton.Name = "Main_FacebookToolStripButton"
        Me.Main_FacebookToolStripButton.Size = New System.Drawing.Size(102, 56)
        Me.Main_FacebookToolStripButton.Text = "Η σελίδα μας"
        Me.Main_FacebookToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_FacebookToolStripButton.ToolTipText = "Επισκεφθείτε τη σελίδα μας στο Facebook"
        '
        'Main_WebpageToolStripButton
        '
        Me.Main_WebpageToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_WebpageToolStripButton.Image = My.Resources.Resources.logo32
        Me.Main_WebpageToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_WebpageToolStripButton.Name = "Main_WebpageToolStripButton"
        Me.Main_WebpageToolStripButton.Size = New System.Drawing.Size(86, 56)
        Me.Main_WebpageToolStripButton.Text = "Το site μας"
        Me.Main_WebpageToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_WebpageToolStripButton.ToolTipText = "Επισκεφθείτε την ιστοσελίδα μας"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 59)
        '
        'Main_CommentsToolStripDropDownButton
        '
        Me.Main_CommentsToolStripDropDownButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_CommentsToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Comments_FeedbackToolStripMenuItem, Me.ToolStripSeparator13, Me.Comments_NewServiceToolStripMenuItem, Me.Comments_AppBugToolStripMenuItem, Me.Comments_ServiceBugToolStripMenuItem})
        Me.Main_CommentsToolStripDropDownButton.Image = My.Resources.Resources.bubble48
        Me.Main_CommentsToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_CommentsToolStripDropDownButton.Name = "Main_CommentsToolStripDropDownButton"
        Me.Main_CommentsToolStripDropDownButton.Size = New System.Drawing.Size(106, 56)
        Me.Main_CommentsToolStripDropDownButton.Text = "Επικοινωνία"
        Me.Main_CommentsToolStripDropDownButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_CommentsToolStripDropDownButton.ToolTipText = "Επικοινωνία"
        '
        'Comments_FeedbackToolStripMenuItem
        '
        Me.Comments_FeedbackToolStripMenuItem.Image = My.Resources.Resources.bubble48
        Me.Comments_FeedbackToolStripMenuItem.Name = "Comments_FeedbackToolStripMenuItem"
        Me.Comments_FeedbackToolStripMenuItem.Size = New System.Drawing.Size(285, 26)
        Me.Comments_FeedbackToolStripMenuItem.Text = "Feedback"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(282, 6)
        '
        'Comments_NewServiceToolStripMenuItem
        '
        Me.Comments_NewServiceToolStripMenuItem.Image = My.Resources.Resources.newservice42
        Me.Comments_NewServiceToolStripMenuItem.Name = "Comments_NewServiceToolStripMenuItem"
        Me.Comments_NewServiceToolStripMenuItem.Size = New System.Drawing.Size(285, 26)
        Me.Comments_NewServiceToolStripMenuItem.Text = "Πρόταση νέας υπηρεσίας"
        '
        'Comments_AppBugToolStripMenuItem
        '
        Me.Comments_AppBugToolStripMenuItem.Image = My.Resources.Resources.apperror32
        Me.Comments_AppBugToolStripMenuItem.Name = "Comments_AppBugToolStripMenuItem"
        Me.Comments_AppBugToolStripMenuItem.Size = New System.Drawing.Size(285, 26)
        Me.Comments_AppBugToolStripMenuItem.Text = "Πρόβλημα με την εφαρμογή"
        '
        'Comments_ServiceBugToolStripMenuItem
        '
        Me.Comments_ServiceBugToolStripMenuItem.Image = My.Resources.Resources.error32
        Me.Comments_ServiceBugToolStripMenuItem.Name = "Comments_ServiceBugToolStripMenuItem"
        Me.Comments_ServiceBugToolStripMenuItem.Size = New System.Drawing.Size(285, 26)
        Me.Comments_ServiceBugToolStripMenuItem.Text = "Πρόβλημα με υπηρεσία"
        '
        'Main_TutorialsToolStripButton
        '
        Me.Main_TutorialsToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_TutorialsToolStripButton.Image = My.Resources.Resources.tutorial32
        Me.Main_TutorialsToolStripButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Main_TutorialsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_TutorialsToolStripButton.Name = "Main_TutorialsToolStripButton"
        Me.Main_TutorialsToolStripButton.Size = New System.Drawing.Size(70, 56)
        Me.Main_TutorialsToolStripButton.Text = "Tutorials"
        Me.Main_TutorialsToolStripButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Main_TutorialsToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Main_BlogToolStripButton
        '
        Me.Main_BlogToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_BlogToolStripButton.Image = My.Resources.Resources.blog
        Me.Main_BlogToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_BlogToolStripButton.Name = "Main_BlogToolStripButton"
        Me.Main_BlogToolStripButton.Size = New System.Drawing.Size(44, 56)
        Me.Main_BlogToolStripButton.Text = "Blog"
        Me.Main_BlogToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_BlogToolStripButton.ToolTipText = "Επισκεφθείτε το Blog μας"
        '
        'Main_AdminToolStripDropDownButton
        '
        Me.Main_AdminToolStripDropDownButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_AdminToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdminTools_ServicesToolStripMenuItem, Me.AdminTools_CommandsFilesToolStripMenuItem, Me.ToolStripSeparator15, Me.AdminTools_RunUpdateToolStripMenuItem, Me.AdminTools_SetDatabaseVersionToolStripMenuItem, Me.AdminTools_CreateServicesUpdateFileToolStripMenuItem, Me.AdminTools_DownloadsCounterToolStripMenuItem, Me.ToolStripSeparator22, Me.AdminTools_TextInPiecesToolStripMenuItem, Me.AdminTools_TestBrowserToolStripMenuItem, Me.AdminTools_ShowSeleniuimBrowserToolStripMenuItem, Me.ToolStripSeparator23, Me.AdminTools_CopyNameToolStripMenuItem, Me.AdminTools_TransferMTFAdminToolsToolStripMenuItem})
        Me.Main_AdminToolStripDropDownButton.Image = My.Resources.Resources.admin32
        Me.Main_AdminToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_AdminToolStripDropDownButton.Name = "Main_AdminToolStripDropDownButton"
        Me.Main_AdminToolStripDropDownButton.Size = New System.Drawing.Size(100, 56)
        Me.Main_AdminToolStripDropDownButton.Text = "Admin area"
        Me.Main_AdminToolStripDropDownButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Main_AdminToolStripDropDownButton.ToolTipText = "Admin Area"
        Me.Main_AdminToolStripDropDownButton.Visible = False
        '
        'AdminTools_ServicesToolStripMenuItem
        '
        Me.AdminTools_ServicesToolStripMenuItem.Name = "AdminTools_ServicesToolStripMenuItem"
        Me.AdminTools_ServicesToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_ServicesToolStripMenuItem.Text = "Διαχείριση υπηρεσιών"
        '
        'AdminTools_CommandsFilesToolStripMenuItem
        '
        Me.AdminTools_CommandsFilesToolStripMenuItem.Name = "AdminTools_CommandsFilesToolStripMenuItem"
        Me.AdminTools_CommandsFilesToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_CommandsFilesToolStripMenuItem.Text = "Διαχείριση αρχείων εντολών"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(363, 6)
        '
        'AdminTools_RunUpdateToolStripMenuItem
        '
        Me.AdminTools_RunUpdateToolStripMenuItem.Name = "AdminTools_RunUpdateToolStripMenuItem"
        Me.AdminTools_RunUpdateToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_RunUpdateToolStripMenuItem.Text = "Έλεγχος για νέα έκδοση (Admin)"
        '
        'AdminTools_SetDatabaseVersionToolStripMenuItem
        '
        Me.AdminTools_SetDatabaseVersionToolStripMenuItem.Name = "AdminTools_SetDatabaseVersionToolStripMenuItem"
        Me.AdminTools_SetDatabaseVersionToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_SetDatabaseVersionToolStripMenuItem.Text = "Ορισμός έκδοσης υπηρεσιών"
        '
        'AdminTools_CreateServicesUpdateFileToolStripMenuItem
        '
        Me.AdminTools_CreateServicesUpdateFileToolStripMenuItem.Name = "AdminTools_CreateServicesUpdateFileToolStripMenuItem"
        Me.AdminTools_CreateServicesUpdateFileToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_CreateServicesUpdateFileToolStripMenuItem.Text = "Δημιουργία πακέτου υπηρεσιών"
        '
        'AdminTools_DownloadsCounterToolStripMenuItem
        '
        Me.AdminTools_DownloadsCounterToolStripMenuItem.Name = "AdminTools_DownloadsCounterToolStripMenuItem"
        Me.AdminTools_DownloadsCounterToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_DownloadsCounterToolStripMenuItem.Text = "Μετρητής Downloads"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(363, 6)
        '
        'AdminTools_TextInPiecesToolStripMenuItem
        '
        Me.AdminTools_TextInPiecesToolStripMenuItem.Name = "AdminTools_TextInPiecesToolStripMenuItem"
        Me.AdminTools_TextInPiecesToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_TextInPiecesToolStripMenuItem.Text = "Διαχωρισμός κειμένου"
        '
        'AdminTools_TestBrowserToolStripMenuItem
        '
        Me.AdminTools_TestBrowserToolStripMenuItem.Name = "AdminTools_TestBrowserToolStripMenuItem"
        Me.AdminTools_TestBrowserToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_TestBrowserToolStripMenuItem.Text = "Browser δοκιμών"
        Me.AdminTools_TestBrowserToolStripMenuItem.Visible = False
        '
        'AdminTools_ShowSeleniuimBrowserToolStripMenuItem
        '
        Me.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.CheckOnClick = True
        Me.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.Name = "AdminTools_ShowSeleniuimBrowserToolStripMenuItem"
        Me.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.Text = "Ενεργοποίηση Selenium Browser"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(363, 6)
        '
        'AdminTools_CopyNameToolStripMenuItem
        '
        Me.AdminTools_CopyNameToolStripMenuItem.Name = "AdminTools_CopyNameToolStripMenuItem"
        Me.AdminTools_CopyNameToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_CopyNameToolStripMenuItem.Text = "Αντιγραφή ονοματεπώνυμου"
        '
        'AdminTools_TransferMTFAdminToolsToolStripMenuItem
        '
        Me.AdminTools_TransferMTFAdminToolsToolStripMenuItem.Name = "AdminTools_TransferMTFAdminToolsToolStripMenuItem"
        Me.AdminTools_TransferMTFAdminToolsToolStripMenuItem.Size = New System.Drawing.Size(366, 26)
        Me.AdminTools_TransferMTFAdminToolsToolStripMenuItem.Text = "Μεταφορά σε My Tax Friend Admin Tools"
        '
        'MainTotalsStatusStrip
        '
        Me.MainTotalsStatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MainTotalsStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalUsersToolStripStatusLabel, Me.TotalUsersMessagesToolStripStatusLabel})
        Me.MainTotalsStatusStrip.Location = New System.Drawing.Point(0, 471)
        Me.MainTotalsStatusStrip.Name = "MainTotalsStatusStrip"
        Me.MainTotalsStatusStrip.Size = New System.Drawing.Size(1001, 25)
        Me.MainTotalsStatusStrip.TabIndex = 1
        Me.MainTotalsStatusStrip.Text = "StatusStrip1"
        '
        'TotalUsersToolStripStatusLabel
        '
        Me.TotalUsersToolStripStatusLabel.AutoSize = False
        Me.TotalUsersToolStripStatusLabel.Name = "TotalUsersToolStripStatusLabel"
        Me.TotalUsersToolStripStatusLabel.Size = New System.Drawing.Size(300, 19)
        Me.TotalUsersToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        Me.TotalUsersToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TotalUsersMessagesToolStripStatusLabel
        '
        Me.TotalUsersMessagesToolStripStatusLabel.AutoSize = False
        Me.TotalUsersMessagesToolStripStatusLabel.Name = "TotalUsersMessagesToolStripStatusLabel"
        Me.TotalUsersMessagesToolStripStatusLabel.Size = New System.Drawing.Size(300, 19)
        Me.TotalUsersMessagesToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        Me.TotalUsersMessagesToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.UsersTabPage)
        Me.MainTabControl.Controls.Add(Me.SearchForUsersMessagesTabPage)
        Me.MainTabControl.Controls.Add(Me.ChangesTabPage)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.ImageList = Me.MainImageList
        Me.MainTabControl.Location = New System.Drawing.Point(0, 59)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1001, 412)
        Me.MainTabControl.TabIndex = 3
        '
        'UsersTabPage
        '
        Me.UsersTabPage.Controls.Add(Me.MainUsersListView)
        Me.UsersTabPage.Controls.Add(Me.UsersActionsToolStrip)
        Me.UsersTabPage.ImageIndex = 0
        Me.UsersTabPage.Location = New System.Drawing.Point(4, 25)
        Me.UsersTabPage.Name = "UsersTabPage"
        Me.UsersTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.UsersTabPage.Size = New System.Drawing.Size(993, 383)
        Me.UsersTabPage.TabIndex = 0
        Me.UsersTabPage.Text = "Χρήστες"
        Me.UsersTabPage.UseVisualStyleBackColor = True
        '
        'MainUsersListView
        '
        Me.MainUsersListView.AllowDrop = True
        Me.MainUsersListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19})
        Me.MainUsersListView.ContextMenuStrip = Me.UsersContextMenuStrip
        Me.MainUsersListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainUsersListView.FullRowSelect = True
        Me.MainUsersListView.GridLines = True
        Me.MainUsersListView.HideSelection = False
        Me.MainUsersListView.Location = New System.Drawing.Point(3, 31)
        Me.MainUsersListView.Name = "MainUsersListView"
        Me.MainUsersListView.Size = New System.Drawing.Size(987, 349)
        Me.MainUsersListView.TabIndex = 3
        Me.MainUsersListView.UseCompatibleStateImageBehavior = False
        Me.MainUsersListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Index"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Επώνυμο"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Όνομα"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Όνομα πατέρα"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ΑΦΜ"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ΑΜΚΑ"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ΑΔΤ"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Αρμόδια ΔΟΥ"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Διεύθυνση κατοικίας"
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Σταθερό τηλέφωνο"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Κινητό τηλέφωνο"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Email"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "IBAN"
        '
        'UsersContextMenuStrip
        '
        Me.UsersContextMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.UsersContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersActions_SwitchSoulmateToolStripMenuItem, Me.ToolStripSeparator21, Me.UsersActions_LastUsedToolStripMenuItem, Me.UsersActions_FavoritesToolStripMenuItem, Me.ToolStripSeparator24, Me.UsersActions_AddToolStripMenuItem, Me.UsersActions_EditToolStripMenuItem, Me.UsersActions_DeleteToolStripMenuItem, Me.ToolStripSeparator12, Me.UserActions_UserToolsToolStripMenuItem, Me.UserActions_UserListsToolStripMenuItem, Me.ToolStripSeparator17, Me.UserActions_ClientFormsToolStripMenuItem, Me.UserActions_ExportDataToolStripMenuItem, Me.ToolStripSeparator26, Me.UsersActions_MessagesToolStripMenuItem, Me.UsersActions_AddUsersMessagesToolStripMenuItem})
        Me.UsersContextMenuStrip.Name = "UsersContextMenuStrip"
        Me.UsersContextMenuStrip.Size = New System.Drawing.Size(277, 374)
        '
        'UsersActions_SwitchSoulmateToolStripMenuItem
        '
        Me.UsersActions_SwitchSoulmateToolStripMenuItem.Image = My.Resources.Resources.man_woman32
        Me.UsersActions_SwitchSoulmateToolStripMenuItem.Name = "UsersActions_SwitchSoulmateToolStripMenuItem"
        Me.UsersActions_SwitchSoulmateToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UsersActions_SwitchSoulmateToolStripMenuItem.Text = "Μετάβαση σε σύζυγο"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(273, 6)
        '
        'UsersActions_LastUsedToolStripMenuItem
        '
        Me.UsersActions_LastUsedToolStripMenuItem.Image = My.Resources.Resources.lastusedservices32
        Me.UsersActions_LastUsedToolStripMenuItem.Name = "UsersActions_LastUsedToolStripMenuItem"
        Me.UsersActions_LastUsedToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UsersActions_LastUsedToolStripMenuItem.Text = "Πρόσφατα"
        '
        'UsersActions_FavoritesToolStripMenuItem
        '
        Me.UsersActions_FavoritesToolStripMenuItem.Image = My.Resources.Resources.favorites32
        Me.UsersActions_FavoritesToolStripMenuItem.Name = "UsersActions_FavoritesToolStripMenuItem"
        Me.UsersActions_FavoritesToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UsersActions_FavoritesToolStripMenuItem.Text = "Αγαπημένα"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(273, 6)
        '
        'UsersActions_AddToolStripMenuItem
        '
        Me.UsersActions_AddToolStripMenuItem.Image = My.Resources.Resources.add16
        Me.UsersActions_AddToolStripMenuItem.Name = "UsersActions_AddToolStripMenuItem"
        Me.UsersActions_AddToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UsersActions_AddToolStripMenuItem.Text = "Προσθήκη"
        '
        'UsersActions_EditToolStripMenuItem
        '
        Me.UsersActions_EditToolStripMenuItem.Image = My.Resources.Resources.edit16
        Me.UsersActions_EditToolStripMenuItem.Name = "UsersActions_EditToolStripMenuItem"
        Me.UsersActions_EditToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UsersActions_EditToolStripMenuItem.Text = "Επεξεργασία"
        '
        'UsersActions_DeleteToolStripMenuItem
        '
        Me.UsersActions_DeleteToolStripMenuItem.Image = My.Resources.Resources.delete16
        Me.UsersActions_DeleteToolStripMenuItem.Name = "UsersActions_DeleteToolStripMenuItem"
        Me.UsersActions_DeleteToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UsersActions_DeleteToolStripMenuItem.Text = "Διαγραφή"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(273, 6)
        '
        'UserActions_UserToolsToolStripMenuItem
        '
        Me.UserActions_UserToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserToolsMenu_HeatInvoicesToolStripMenuItem, Me.UserToolsMenu_CheckDCToolStripMenuItem, Me.UserToolsMenu_CheckAIToolStripMenuItem, Me.UserToolsMenu_CheckKAToolStripMenuItem, Me.ToolStripSeparator27, Me.UserToolsMenu_CheckMessagesToolStripMenuItem, Me.UserToolsMenu_CheckDebtsToolStripMenuItem})
        Me.UserActions_UserToolsToolStripMenuItem.Image = My.Resources.Resources.accountant16
        Me.UserActions_UserToolsToolStripMenuItem.Name = "UserActions_UserToolsToolStripMenuItem"
        Me.UserActions_UserToolsToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UserActions_UserToolsToolStripMenuItem.Text = "Εργαλεία χρηστών"
        '
        'UserToolsMenu_CheckDCToolStripMenuItem
        '
        Me.UserToolsMenu_CheckDCToolStripMenuItem.Image = My.Resources.Resources.logos_ergani
        Me.UserToolsMenu_CheckDCToolStripMenuItem.Name = "UserToolsMenu_CheckDCToolStripMenuItem"
        Me.UserToolsMenu_CheckDCToolStripMenuItem.Size = New System.Drawing.Size(376, 26)
        Me.UserToolsMenu_CheckDCToolStripMenuItem.Text = "Ψηφιακή κάρτα εργασίας (για εργοδότες)"
        '
        'UserToolsMenu_CheckAIToolStripMenuItem
        '
        Me.UserToolsMenu_CheckAIToolStripMenuItem.Image = My.Resources.Resources.logos_efka
        Me.UserToolsMenu_CheckAIToolStripMenuItem.Name = "UserToolsMenu_CheckAIToolStripMenuItem"
        Me.UserToolsMenu_CheckAIToolStripMenuItem.Size = New System.Drawing.Size(376, 26)
        Me.UserToolsMenu_CheckAIToolStripMenuItem.Text = "Έλεγχος ασφαλιστικής ικανότητας"
        '
        'UserToolsMenu_CheckKAToolStripMenuItem
        '
        Me.UserToolsMenu_CheckKAToolStripMenuItem.Image = My.Resources.Resources.logos_dypa
        Me.UserToolsMenu_CheckKAToolStripMenuItem.Name = "UserToolsMenu_CheckKAToolStripMenuItem"
        Me.UserToolsMenu_CheckKAToolStripMenuItem.Size = New System.Drawing.Size(376, 26)
        Me.UserToolsMenu_CheckKAToolStripMenuItem.Text = "Έλεγχος δελτίου ανεργίας ΔΥΠΑ"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(373, 6)
        '
        'UserToolsMenu_CheckMessagesToolStripMenuItem
        '
        Me.UserToolsMenu_CheckMessagesToolStripMenuItem.Image = My.Resources.Resources.mail16
        Me.UserToolsMenu_CheckMessagesToolStripMenuItem.Name = "UserToolsMenu_CheckMessagesToolStripMenuItem"
        Me.UserToolsMenu_CheckMessagesToolStripMenuItem.Size = New System.Drawing.Size(376, 26)
        Me.UserToolsMenu_CheckMessagesToolStripMenuItem.Text = "Έλεγχος για αδιάβαστα μηνύματα"
        '
        'UserToolsMenu_CheckDebtsToolStripMenuItem
        '
        Me.UserToolsMenu_CheckDebtsToolStripMenuItem.Image = My.Resources.Resources.eurogive32
        Me.UserToolsMenu_CheckDebtsToolStripMenuItem.Name = "UserToolsMenu_CheckDebtsToolStripMenuItem"
        Me.UserToolsMenu_CheckDebtsToolStripMenuItem.Size = New System.Drawing.Size(376, 26)
        Me.UserToolsMenu_CheckDebtsToolStripMenuItem.Text = "Έλεγχος οφειλών"
        '
        'UserActions_UserListsToolStripMenuItem
        '
        Me.UserActions_UserListsToolStripMenuItem.Image = My.Resources.Resources.lists32
        Me.UserActions_UserListsToolStripMenuItem.Name = "UserActions_UserListsToolStripMenuItem"
        Me.UserActions_UserListsToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UserActions_UserListsToolStripMenuItem.Text = "Λίστες"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(273, 6)
        '
        'UserActions_ClientFormsToolStripMenuItem
        '
        Me.UserActions_ClientFormsToolStripMenuItem.Image = My.Resources.Resources.wordopen32
        Me.UserActions_ClientFormsToolStripMenuItem.Name = "UserActions_ClientFormsToolStripMenuItem"
        Me.UserActions_ClientFormsToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UserActions_ClientFormsToolStripMenuItem.Text = "Φόρμες στοιχείων"
        '
        'UserActions_ExportDataToolStripMenuItem
        '
        Me.UserActions_ExportDataToolStripMenuItem.Image = My.Resources.Resources.export32
        Me.UserActions_ExportDataToolStripMenuItem.Name = "UserActions_ExportDataToolStripMenuItem"
        Me.UserActions_ExportDataToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UserActions_ExportDataToolStripMenuItem.Text = "Εξαγωγή δεδομένων"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(273, 6)
        '
        'UsersActions_MessagesToolStripMenuItem
        '
        Me.UsersActions_MessagesToolStripMenuItem.Image = My.Resources.Resources.mail16
        Me.UsersActions_MessagesToolStripMenuItem.Name = "UsersActions_MessagesToolStripMenuItem"
        Me.UsersActions_MessagesToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UsersActions_MessagesToolStripMenuItem.Text = "Είσοδος σε e-κοινοποιήσεις"
        '
        'UsersActions_AddUsersMessagesToolStripMenuItem
        '
        Me.UsersActions_AddUsersMessagesToolStripMenuItem.Image = My.Resources.Resources.emailcheck48
        Me.UsersActions_AddUsersMessagesToolStripMenuItem.Name = "UsersActions_AddUsersMessagesToolStripMenuItem"
        Me.UsersActions_AddUsersMessagesToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.UsersActions_AddUsersMessagesToolStripMenuItem.Text = "Προσθήκη σε λίστα ελέγχων"
        '
        'UsersActionsToolStrip
        '
        Me.UsersActionsToolStrip.AllowDrop = True
        Me.UsersActionsToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.UsersActionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersActions_AddToolStripButton, Me.UsersActions_EditToolStripButton, Me.UsersActions_DeleteToolStripButton, Me.ToolStripSeparator2, Me.UserActions_SearrchToolStripLabel, Me.UserActions_SearchToolStripTextBox, Me.UserActions_SearchOKToolStripButton, Me.UserActions_SearchCategoriesToolStripComboBox, Me.UserActions_EraseSearchToolStripButton, Me.ToolStripSeparator7, Me.UserActions_ShowAllToolStripButton, Me.ToolStripSeparator9, Me.UserActions_TaxisnetMessagesToolStripButton, Me.UsersActions_AddToUserMessagesListToolStripButton, Me.UserActions_SaveDataToolStripButton})
        Me.UsersActionsToolStrip.Location = New System.Drawing.Point(3, 3)
        Me.UsersActionsToolStrip.Name = "UsersActionsToolStrip"
        Me.UsersActionsToolStrip.Size = New System.Drawing.Size(987, 28)
        Me.UsersActionsToolStrip.TabIndex = 0
        Me.UsersActionsToolStrip.Text = "ToolStrip1"
        '
        'UsersActions_AddToolStripButton
        '
        Me.UsersActions_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersActions_AddToolStripButton.Image = My.Resources.Resources.add16
        Me.UsersActions_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersActions_AddToolStripButton.Name = "UsersActions_AddToolStripButton"
        Me.UsersActions_AddToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UsersActions_AddToolStripButton.Text = "ToolStripButton1"
        Me.UsersActions_AddToolStripButton.ToolTipText = "Προσθήκη χρήστη"
        '
        'UsersActions_EditToolStripButton
        '
        Me.UsersActions_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersActions_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.UsersActions_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersActions_EditToolStripButton.Name = "UsersActions_EditToolStripButton"
        Me.UsersActions_EditToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UsersActions_EditToolStripButton.Text = "ToolStripButton2"
        Me.UsersActions_EditToolStripButton.ToolTipText = "Επεξεργασία στοιχείων χρήστη"
        '
        'UsersActions_DeleteToolStripButton
        '
        Me.UsersActions_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersActions_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.UsersActions_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersActions_DeleteToolStripButton.Name = "UsersActions_DeleteToolStripButton"
        Me.UsersActions_DeleteToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UsersActions_DeleteToolStripButton.Text = "ToolStripButton3"
        Me.UsersActions_DeleteToolStripButton.ToolTipText = "Διαγραφή χρήστη"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 28)
        '
        'UserActions_SearrchToolStripLabel
        '
        Me.UserActions_SearrchToolStripLabel.Name = "UserActions_SearrchToolStripLabel"
        Me.UserActions_SearrchToolStripLabel.Size = New System.Drawing.Size(89, 25)
        Me.UserActions_SearrchToolStripLabel.Text = "Αναζήτηση:"
        '
        'UserActions_SearchToolStripTextBox
        '
        Me.UserActions_SearchToolStripTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserActions_SearchToolStripTextBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.UserActions_SearchToolStripTextBox.Name = "UserActions_SearchToolStripTextBox"
        Me.UserActions_SearchToolStripTextBox.Size = New System.Drawing.Size(200, 28)
        Me.UserActions_SearchToolStripTextBox.ToolTipText = "Γράψτε το όνομα ή μέρος αυτού και πατήστε Enter για αναζήτηση"
        '
        'UserActions_SearchOKToolStripButton
        '
        Me.UserActions_SearchOKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserActions_SearchOKToolStripButton.Image = My.Resources.Resources.checkafmok
        Me.UserActions_SearchOKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserActions_SearchOKToolStripButton.Name = "UserActions_SearchOKToolStripButton"
        Me.UserActions_SearchOKToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UserActions_SearchOKToolStripButton.Text = "ToolStripButton1"
        Me.UserActions_SearchOKToolStripButton.ToolTipText = "Αναζήτηση"
        '
        'UserActions_SearchCategoriesToolStripComboBox
        '
        Me.UserActions_SearchCategoriesToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserActions_SearchCategoriesToolStripComboBox.Name = "UserActions_SearchCategoriesToolStripComboBox"
        Me.UserActions_SearchCategoriesToolStripComboBox.Size = New System.Drawing.Size(200, 28)
        Me.UserActions_SearchCategoriesToolStripComboBox.ToolTipText = "Ομάδες"
        '
        'UserActions_EraseSearchToolStripButton
        '
        Me.UserActions_EraseSearchToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserActions_EraseSearchToolStripButton.Image = My.Resources.Resources.clear16
        Me.UserActions_EraseSearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserActions_EraseSearchToolStripButton.Name = "UserActions_EraseSearchToolStripButton"
        Me.UserActions_EraseSearchToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UserActions_EraseSearchToolStripButton.Text = "ToolStripButton1"
        Me.UserActions_EraseSearchToolStripButton.ToolTipText = "Καθαρισμός αναζήτησης"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 28)
        '
        'UserActions_ShowAllToolStripButton
        '
        Me.UserActions_ShowAllToolStripButton.CheckOnClick = True
        Me.UserActions_ShowAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserActions_ShowAllToolStripButton.Image = My.Resources.Resources.showall16
        Me.UserActions_ShowAllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserActions_ShowAllToolStripButton.Name = "UserActions_ShowAllToolStripButton"
        Me.UserActions_ShowAllToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UserActions_ShowAllToolStripButton.Text = "ToolStripButton1"
        Me.UserActions_ShowAllToolStripButton.ToolTipText = "Εμφάνιση όλων (ενεργών και ανενεργών)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 28)
        '
        'UserActions_TaxisnetMessagesToolStripButton
        '
        Me.UserActions_TaxisnetMessagesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserActions_TaxisnetMessagesToolStripButton.Image = My.Resources.Resources.mail16
        Me.UserActions_TaxisnetMessagesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserActions_TaxisnetMessagesToolStripButton.Name = "UserActions_TaxisnetMessagesToolStripButton"
        Me.UserActions_TaxisnetMessagesToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UserActions_TaxisnetMessagesToolStripButton.Text = "ToolStripButton1"
        Me.UserActions_TaxisnetMessagesToolStripButton.ToolTipText = "Έλεγχος για νέα μηνύματα στο Taxisnet"
        '
        'UsersActions_AddToUserMessagesListToolStripButton
        '
        Me.UsersActions_AddToUserMessagesListToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersActions_AddToUserMessagesListToolStripButton.Image = My.Resources.Resources.emailcheck48
        Me.UsersActions_AddToUserMessagesListToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersActions_AddToUserMessagesListToolStripButton.Name = "UsersActions_AddToUserMessagesListToolStripButton"
        Me.UsersActions_AddToUserMessagesListToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UsersActions_AddToUserMessagesListToolStripButton.Text = "ToolStripButton1"
        Me.UsersActions_AddToUserMessagesListToolStripButton.ToolTipText = "Προσθήκη στη λίστα ελέγχων"
        '
        'UserActions_SaveDataToolStripButton
        '
        Me.UserActions_SaveDataToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserActions_SaveDataToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserActions_SaveDataToolStripButton.Image = My.Resources.Resources.save32
        Me.UserActions_SaveDataToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserActions_SaveDataToolStripButton.Name = "UserActions_SaveDataToolStripButton"
        Me.UserActions_SaveDataToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.UserActions_SaveDataToolStripButton.Text = "ToolStripButton1"
        Me.UserActions_SaveDataToolStripButton.ToolTipText = "Αποθήκευση βάσης δεδομένων"
        '
        'SearchForUsersMessagesTabPage
        '
        Me.SearchForUsersMessagesTabPage.Controls.Add(Me.UsersMessagesListView)
        Me.SearchForUsersMessagesTabPage.Controls.Add(Me.ToolStrip1)
        Me.SearchForUsersMessagesTabPage.Controls.Add(Me.UsersMessagesProgressBar)
        Me.SearchForUsersMessagesTabPage.ImageIndex = 2
        Me.SearchForUsersMessagesTabPage.Location = New System.Drawing.Point(4, 25)
        Me.SearchForUsersMessagesTabPage.Name = "SearchForUsersMessagesTabPage"
        Me.SearchForUsersMessagesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SearchForUsersMessagesTabPage.Size = New System.Drawing.Size(993, 383)
        Me.SearchForUsersMessagesTabPage.TabIndex = 2
        Me.SearchForUsersMessagesTabPage.Text = "Λίστα ελέγχων"
        Me.SearchForUsersMessagesTabPage.UseVisualStyleBackColor = True
        '
        'UsersMessagesListView
        '
        Me.UsersMessagesListView.BackColor = System.Drawing.SystemColors.Info
        Me.UsersMessagesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.UsersMessagesListView.ContextMenuStrip = Me.UsersMessagesContextMenuStrip
        Me.UsersMessagesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsersMessagesListView.FullRowSelect = True
        Me.UsersMessagesListView.GridLines = True
        Me.UsersMessagesListView.HideSelection = False
        Me.UsersMessagesListView.Location = New System.Drawing.Point(3, 30)
        Me.UsersMessagesListView.Name = "UsersMessagesListView"
        Me.UsersMessagesListView.Size = New System.Drawing.Size(987, 327)
        Me.UsersMessagesListView.TabIndex = 5
        Me.UsersMessagesListView.UseCompatibleStateImageBehavior = False
        Me.UsersMessagesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Index"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Επώνυμο"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Όνομα"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Όνομα πατέρα"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Μηνύματα"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Οφειλές"
        '
        'UsersMessagesContextMenuStrip
        '
        Me.UsersMessagesContextMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.UsersMessagesContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersMessages_MessagesToolStripMenuItem, Me.UserMessages_DebtsToolStripMenuItem, Me.ToolStripSeparator6, Me.UsersMessages_DeleteToolStripMenuItem, Me.ToolStripSeparator8, Me.UsersMessages_RunToolStripMenuItem, Me.UsersMessages_RunDebtsToolStripMenuItem, Me.UsersMessages_StopToolStripMenuItem, Me.ToolStripSeparator10, Me.UsersMessages_SelectAllToolStripMenuItem, Me.UsersMessages_SelectNoneToolStripMenuItem})
        Me.UsersMessagesContextMenuStrip.Name = "UsersMessagesContextMenuStrip"
        Me.UsersMessagesContextMenuStrip.Size = New System.Drawing.Size(287, 230)
        '
        'UsersMessages_MessagesToolStripMenuItem
        '
        Me.UsersMessages_MessagesToolStripMenuItem.Image = My.Resources.Resources.mail16
        Me.UsersMessages_MessagesToolStripMenuItem.Name = "UsersMessages_MessagesToolStripMenuItem"
        Me.UsersMessages_MessagesToolStripMenuItem.Size = New System.Drawing.Size(286, 26)
        Me.UsersMessages_MessagesToolStripMenuItem.Text = "Είσοδος σε e-κοινοποιήσεις"
        '
        'UserMessages_DebtsToolStripMenuItem
        '
        Me.UserMessages_DebtsToolStripMenuItem.Image = My.Resources.Resources.eurogive32
        Me.UserMessages_DebtsToolStripMenuItem.Name = "UserMessages_DebtsToolStripMenuItem"
        Me.UserMessages_DebtsToolStripMenuItem.Size = New System.Drawing.Size(286, 26)
        Me.UserMessages_DebtsToolStripMenuItem.Text = "Είσοδος σε Οφειλές"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(283, 6)
        '
        'UsersMessages_DeleteToolStripMenuItem
        '
        Me.UsersMessages_DeleteToolStripMenuItem.Image = My.Resources.Resources.delete16
        Me.UsersMessages_DeleteToolStripMenuItem.Name = "UsersMessages_DeleteToolStripMenuItem"
        Me.UsersMessages_DeleteToolStripMenuItem.Size = New System.Drawing.Size(286, 26)
        Me.UsersMessages_DeleteToolStripMenuItem.Text = "Διαγραφή"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(283, 6)
        '
        'UsersMessages_RunToolStripMenuItem
        '
        Me.UsersMessages_RunToolStripMenuItem.Image = My.Resources.Resources.playbutton48
        Me.UsersMessages_RunToolStripMenuItem.Name = "UsersMessages_RunToolStripMenuItem"
        Me.UsersMessages_RunToolStripMenuItem.Size = New System.Drawing.Size(286, 26)
        Me.UsersMessages_RunToolStripMenuItem.Text = "Εκκίνηση ελέγχου μηνυμάτων"
        '
        'UsersMessages_RunDebtsToolStripMenuItem
        '
        Me.UsersMessages_RunDebtsToolStripMenuItem.Image = My.Resources.Resources.playbutton48
        Me.UsersMessages_RunDebtsToolStripMenuItem.Name = "UsersMessages_RunDebtsToolStripMenuItem"
        Me.UsersMessages_RunDebtsToolStripMenuItem.Size = New System.Drawing.Size(286, 26)
        Me.UsersMessages_RunDebtsToolStripMenuItem.Text = "Εκκίνηση ελέγχου οφειλών"
        '
        'UsersMessages_StopToolStripMenuItem
        '
        Me.UsersMessages_StopToolStripMenuItem.Image = My.Resources.Resources.stopbutton48
        Me.UsersMessages_StopToolStripMenuItem.Name = "UsersMessages_StopToolStripMenuItem"
        Me.UsersMessages_StopToolStripMenuItem.Size = New System.Drawing.Size(286, 26)
        Me.UsersMessages_StopToolStripMenuItem.Text = "Διακοπή ελέγχου"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(283, 6)
        '
        'UsersMessages_SelectAllToolStripMenuItem
        '
        Me.UsersMessages_SelectAllToolStripMenuItem.Image = My.Resources.Resources.selectall16
        Me.UsersMessages_SelectAllToolStripMenuItem.Name = "UsersMessages_SelectAllToolStripMenuItem"
        Me.UsersMessages_SelectAllToolStripMenuItem.Size = New System.Drawing.Size(286, 26)
        Me.UsersMessages_SelectAllToolStripMenuItem.Text = "Επιλογή όλων"
        '
        'UsersMessages_SelectNoneToolStripMenuItem
        '
        Me.UsersMessages_SelectNoneToolStripMenuItem.Image = My.Resources.Resources.selectnone16
        Me.UsersMessages_SelectNoneToolStripMenuItem.Name = "UsersMessages_SelectNoneToolStripMenuItem"
        Me.UsersMessages_SelectNoneToolStripMenuItem.Size = New System.Drawing.Size(286, 26)
        Me.UsersMessages_SelectNoneToolStripMenuItem.Text = "Αποεπιλογή όλων"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersMessages_RunToolStripDropDownButton, Me.UsersMessages_StopToolStripButton, Me.ToolStripSeparator4, Me.UserMessages_MessagesToolStripButton, Me.UserMessages_DebtsToolStripButton, Me.ToolStripSeparator5, Me.UsersMessages_DeleteToolStripButton, Me.ToolStripSeparator11, Me.UsersMessages_SelectAlloolStripButton, Me.UsersMessages_SelectNoneToolStripButton, Me.UsersMessages_TutorialToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(987, 27)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'UsersMessages_RunToolStripDropDownButton
        '
        Me.UsersMessages_RunToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersMessages_RunToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RunCheck_MessagesToolStripMenuItem, Me.RunCheck_DebtsToolStripMenuItem})
        Me.UsersMessages_RunToolStripDropDownButton.Image = My.Resources.Resources.playbutton48
        Me.UsersMessages_RunToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersMessages_RunToolStripDropDownButton.Name = "UsersMessages_RunToolStripDropDownButton"
        Me.UsersMessages_RunToolStripDropDownButton.Size = New System.Drawing.Size(34, 24)
        Me.UsersMessages_RunToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.UsersMessages_RunToolStripDropDownButton.ToolTipText = "Εκκίνηση ελέγχου"
        '
        'RunCheck_MessagesToolStripMenuItem
        '
        Me.RunCheck_MessagesToolStripMenuItem.Image = My.Resources.Resources.mail16
        Me.RunCheck_MessagesToolStripMenuItem.Name = "RunCheck_MessagesToolStripMenuItem"
        Me.RunCheck_MessagesToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.RunCheck_MessagesToolStripMenuItem.Text = "Έλεγχος μηνυμάτων"
        '
        'RunCheck_DebtsToolStripMenuItem
        '
        Me.RunCheck_DebtsToolStripMenuItem.Image = My.Resources.Resources.eurogive32
        Me.RunCheck_DebtsToolStripMenuItem.Name = "RunCheck_DebtsToolStripMenuItem"
        Me.RunCheck_DebtsToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.RunCheck_DebtsToolStripMenuItem.Text = "Έλεγχος οφειλών"
        '
        'UsersMessages_StopToolStripButton
        '
        Me.UsersMessages_StopToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersMessages_StopToolStripButton.Image = My.Resources.Resources.stopbutton48
        Me.UsersMessages_StopToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersMessages_StopToolStripButton.Name = "UsersMessages_StopToolStripButton"
        Me.UsersMessages_StopToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UsersMessages_StopToolStripButton.Text = "ToolStripButton1"
        Me.UsersMessages_StopToolStripButton.ToolTipText = "Διακοπή ελέγχου"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'UserMessages_MessagesToolStripButton
        '
        Me.UserMessages_MessagesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserMessages_MessagesToolStripButton.Image = My.Resources.Resources.mail16
        Me.UserMessages_MessagesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserMessages_MessagesToolStripButton.Name = "UserMessages_MessagesToolStripButton"
        Me.UserMessages_MessagesToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserMessages_MessagesToolStripButton.Text = "ToolStripButton1"
        Me.UserMessages_MessagesToolStripButton.ToolTipText = "Είσοδος σε e-κοινοποιήσεις"
        '
        'UserMessages_DebtsToolStripButton
        '
        Me.UserMessages_DebtsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserMessages_DebtsToolStripButton.Image = My.Resources.Resources.eurogive32
        Me.UserMessages_DebtsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserMessages_DebtsToolStripButton.Name = "UserMessages_DebtsToolStripButton"
        Me.UserMessages_DebtsToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UserMessages_DebtsToolStripButton.Text = "ToolStripButton1"
        Me.UserMessages_DebtsToolStripButton.ToolTipText = "Είσοδος σε Οφειλές"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'UsersMessages_DeleteToolStripButton
        '
        Me.UsersMessages_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersMessages_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.UsersMessages_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersMessages_DeleteToolStripButton.Name = "UsersMessages_DeleteToolStripButton"
        Me.UsersMessages_DeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UsersMessages_DeleteToolStripButton.Text = "ToolStripButton1"
        Me.UsersMessages_DeleteToolStripButton.ToolTipText = "Διαγραφή χρήστη"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        '
        'UsersMessages_SelectAlloolStripButton
        '
        Me.UsersMessages_SelectAlloolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersMessages_SelectAlloolStripButton.Image = My.Resources.Resources.selectall16
        Me.UsersMessages_SelectAlloolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersMessages_SelectAlloolStripButton.Name = "UsersMessages_SelectAlloolStripButton"
        Me.UsersMessages_SelectAlloolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UsersMessages_SelectAlloolStripButton.Text = "ToolStripButton1"
        Me.UsersMessages_SelectAlloolStripButton.ToolTipText = "Επιλογή όλων"
        '
        'UsersMessages_SelectNoneToolStripButton
        '
        Me.UsersMessages_SelectNoneToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersMessages_SelectNoneToolStripButton.Image = My.Resources.Resources.selectnone16
        Me.UsersMessages_SelectNoneToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersMessages_SelectNoneToolStripButton.Name = "UsersMessages_SelectNoneToolStripButton"
        Me.UsersMessages_SelectNoneToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UsersMessages_SelectNoneToolStripButton.Text = "ToolStripButton1"
        Me.UsersMessages_SelectNoneToolStripButton.ToolTipText = "Αποεπιλογή όλων"
        '
        'UsersMessages_TutorialToolStripButton
        '
        Me.UsersMessages_TutorialToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UsersMessages_TutorialToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersMessages_TutorialToolStripButton.Image = My.Resources.Resources.help32
        Me.UsersMessages_TutorialToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersMessages_TutorialToolStripButton.Name = "UsersMessages_TutorialToolStripButton"
        Me.UsersMessages_TutorialToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.UsersMessages_TutorialToolStripButton.Text = "ToolStripButton1"
        Me.UsersMessages_TutorialToolStripButton.ToolTipText = "Βοήθεια"
        '
        'UsersMessagesProgressBar
        '
        Me.UsersMessagesProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UsersMessagesProgressBar.Location = New System.Drawing.Point(3, 357)
        Me.UsersMessagesProgressBar.Name = "UsersMessagesProgressBar"
        Me.UsersMessagesProgressBar.Size = New System.Drawing.Size(987, 23)
        Me.UsersMessagesProgressBar.TabIndex = 6
        '
        'ChangesTabPage
        '
        Me.ChangesTabPage.Controls.Add(Me.Updates_ServicesGroupBox)
        Me.ChangesTabPage.Controls.Add(Me.Updates_AppGroupBox)
        Me.ChangesTabPage.ImageIndex = 1
        Me.ChangesTabPage.Location = New System.Drawing.Point(4, 25)
        Me.ChangesTabPage.Name = "ChangesTabPage"
        Me.ChangesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ChangesTabPage.Size = New System.Drawing.Size(993, 383)
        Me.ChangesTabPage.TabIndex = 1
        Me.ChangesTabPage.Text = "Αλλαγές"
        Me.ChangesTabPage.UseVisualStyleBackColor = True
        '
        'Updates_ServicesGroupBox
        '
        Me.Updates_ServicesGroupBox.Controls.Add(Me.ChangesServicesTextBox)
        Me.Updates_ServicesGroupBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.Updates_ServicesGroupBox.Location = New System.Drawing.Point(636, 3)
        Me.Updates_ServicesGroupBox.Name = "Updates_ServicesGroupBox"
        Me.Updates_ServicesGroupBox.Size = New System.Drawing.Size(354, 377)
        Me.Updates_ServicesGroupBox.TabIndex = 2
        Me.Updates_ServicesGroupBox.TabStop = False
        Me.Updates_ServicesGroupBox.Text = "Αλλαγές υπηρεσιών"
        '
        'ChangesServicesTextBox
        '
        Me.ChangesServicesTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChangesServicesTextBox.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangesServicesTextBox.Location = New System.Drawing.Point(3, 18)
        Me.ChangesServicesTextBox.Multiline = True
        Me.ChangesServicesTextBox.Name = "ChangesServicesTextBox"
        Me.ChangesServicesTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ChangesServicesTextBox.Size = New System.Drawing.Size(348, 356)
        Me.ChangesServicesTextBox.TabIndex = 0
        '
        'Updates_AppGroupBox
        '
        Me.Updates_AppGroupBox.Controls.Add(Me.ChangesRichTextBox)
        Me.Updates_AppGroupBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Updates_AppGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.Updates_AppGroupBox.Name = "Updates_AppGroupBox"
        Me.Updates_AppGroupBox.Size = New System.Drawing.Size(369, 377)
        Me.Updates_AppGroupBox.TabIndex = 1
        Me.Updates_AppGroupBox.TabStop = False
        Me.Updates_AppGroupBox.Text = "Αλλαγές εκδόσεων"
        '
        'ChangesRichTextBox
        '
        Me.ChangesRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChangesRichTextBox.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ChangesRichTextBox.Location = New System.Drawing.Point(3, 18)
        Me.ChangesRichTextBox.Name = "ChangesRichTextBox"
        Me.ChangesRichTextBox.Size = New System.Drawing.Size(363, 356)
        Me.ChangesRichTextBox.TabIndex = 0
        Me.ChangesRichTextBox.Text = ""
        '
        'MainImageList
        '
        Me.MainImageList.ImageStream = CType(resources.GetObject("MainImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MainImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.MainImageList.Images.SetKeyName(0, "users16.png")
        Me.MainImageList.Images.SetKeyName(1, "changes16.png")
        Me.MainImageList.Images.SetKeyName(2, "emailcheck48.png")
        '
        'FormsPrintPreviewDialog
        '
        Me.FormsPrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.FormsPrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.FormsPrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.FormsPrintPreviewDialog.Enabled = True
        Me.FormsPrintPreviewDialog.Icon = CType(resources.GetObject("FormsPrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.FormsPrintPreviewDialog.Name = "FormsPrintPreviewDialog"
        Me.FormsPrintPreviewDialog.Visible = False
        '
        'FormsPrintDialog
        '
        Me.FormsPrintDialog.UseEXDialog = True
        '
        'UsersMessagesTimer
        '
        Me.UsersMessagesTimer.Interval = 500
        '
        'RestoreOpenFileDialog
        '
        Me.RestoreOpenFileDialog.FileName = "OpenFileDialog1"
        '
        'UserToolsMenu_HeatInvoicesToolStripMenuItem
        '
        Me.UserToolsMenu_HeatInvoicesToolStripMenuItem.Image = My.Resources.Resources.invoice64
        Me.UserToolsMenu_HeatInvoicesToolStripMenuItem.Name = "UserToolsMenu_HeatInvoicesToolStripMenuItem"
        Me.UserToolsMenu_HeatInvoicesToolStripMenuItem.Size = New System.Drawing.Size(376, 26)
        Me.UserToolsMenu_HeatInvoicesToolStripMenuItem.Text = "Παραστατικά επιδόματος θέρμανσης"
        '
        'MainWindow
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 496)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.MainTotalsStatusStrip)
        Me.Controls.Add(Me.MainActionsToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Tax Friend 5 for Windows"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainActionsToolStrip.ResumeLayout(False)
        Me.MainActionsToolStrip.PerformLayout()
        Me.MainTotalsStatusStrip.ResumeLayout(False)
        Me.MainTotalsStatusStrip.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.UsersTabPage.ResumeLayout(False)
        Me.UsersTabPage.PerformLayout()
        Me.UsersContextMenuStrip.ResumeLayout(False)
        Me.UsersActionsToolStrip.ResumeLayout(False)
        Me.UsersActionsToolStrip.PerformLayout()
        Me.SearchForUsersMessagesTabPage.ResumeLayout(False)
        Me.SearchForUsersMessagesTabPage.PerformLayout()
        Me.UsersMessagesContextMenuStrip.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ChangesTabPage.ResumeLayout(False)
        Me.Updates_ServicesGroupBox.ResumeLayout(False)
        Me.Updates_ServicesGroupBox.PerformLayout()
        Me.Updates_AppGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
