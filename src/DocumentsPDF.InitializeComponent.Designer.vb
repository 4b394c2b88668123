Imports iText.Forms.Fields
Imports iText.Kernel.Pdf

Partial Class DocumentsPDF
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentsPDF))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Docs_OtherToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.DocsOther_YDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocsOther_EksousiodotisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Docs_AADEToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.DocsAADE_EksousiodotisiAFMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DocsAADE_D210ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocsAADE_D211ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocsAADE_A010ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocsAADE_A110ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Docs_DimosThessalonikisToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.DocsDT_ThesibyParkpalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EksousiodotisiDetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsEksousiodotisi_ActiveClientTextBox = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.DocsEksousiodotisi_SelectToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsEksousiodotisi_ClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DocsEksousiodotisi_TextTextBox = New System.Windows.Forms.TextBox()
        Me.DocsTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.EksousiodotisiDetailsTextGroupBox = New System.Windows.Forms.GroupBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.YDDetailsTextGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsYD_TextTextBox = New System.Windows.Forms.TextBox()
        Me.YDDetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsYD_ForeasTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox = New System.Windows.Forms.CheckBox()
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox = New System.Windows.Forms.TextBox()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DocsAADEEksousiodotisi_ForOtherCheckBox = New System.Windows.Forms.CheckBox()
        Me.AADEEksousiodotisiDetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADEEksousiodotisi_ActiveClientTextBox = New System.Windows.Forms.TextBox()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.DocsAADEEksousiodotisi_SelectToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADEEksousiodotisi_ClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.DocsAADED210_SxetizomenoiGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADED210_SxetizomenoiListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.DocsAADED210_SxetizomenoiAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADED210_SxetizomenoiDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AADED210SettingsGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsAADED210_ForologikosNotCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsAADED210_KatastasiForologoumenouComboBox = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DocsAADED210_ResidencePermitTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DocsAADED210_ForologikosCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsAADED210_FamilyStatusCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsAADED210_AddressCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsAADED210_IDCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsAADED210_AllInfoCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DocsThesiPlateNumberButton = New System.Windows.Forms.Button()
        Me.DocsThesiZwniComboBox = New System.Windows.Forms.ComboBox()
        Me.DocsThesiPlateNumberTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DocsThesiCardNumberTextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DocsThesiDocTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.DocsAADEA110_RepresentantiveGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADEA110_RepresentantiveTextBox = New System.Windows.Forms.TextBox()
        Me.DocsAADEA110_SelectRepresentativeToolStrip = New System.Windows.Forms.ToolStrip()
        Me.DocsAADEA110_SelectRepresentantiveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADEA110_ClearRepresentantiveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.AADEA110SettingsGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DocsAADEA110_ExplainTextBox = New System.Windows.Forms.TextBox()
        Me.DocsAADEA110_ReasonOtherTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DocsAADEA110_ReasonComboBox = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DocsAADEA110_RoleComboBox = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.AADEA010SettingsGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DocsAADEA010_AttachmentsTextBox = New System.Windows.Forms.TextBox()
        Me.DocsAADEA010_RequestTextBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.DocsAADED211_KADGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADED211_KADListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip()
        Me.DocsAADED211_KADAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADED211_KADDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DocsAADED211_KADAddExistingToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADED211_KADAnazitisiToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.DocsAADED211_MeliGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADED211_MeliListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.DocsAADED211_MeliAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADED211_MeliDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADED211_EkproswpoiGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADED211_EkproswpoiListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.DocsAADED211_EkproswpoiAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DocsAADED211_EkproswpoiDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AADED211SettingsGroupBox = New System.Windows.Forms.GroupBox()
        Me.DocsAADED211_KatastasiEpixeirisisComboBox = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DocsAADED211_EidosEgatastasisComboBox = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DocsAADED211_AitiaDiakopisComboBox = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DocsAADED211_FillEdraCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsAADED211_FillEpikoinwniaCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsAADED211_AitiaMetavolisComboBox = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DocsAADED211_ProeleusiEnarxisComboBox = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DocsAADED211_MorfiMiFysikouComboBox = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DocsAADED211_DilwsiDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.DocsAADED211_IsFysikoProswpoCheckBox = New System.Windows.Forms.CheckBox()
        Me.DocsToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.EksousiodotisiDetailsGroupBox.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.DocsTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.EksousiodotisiDetailsTextGroupBox.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.YDDetailsTextGroupBox.SuspendLayout()
        Me.YDDetailsGroupBox.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.AADEEksousiodotisiDetailsGroupBox.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.DocsAADED210_SxetizomenoiGroupBox.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.AADED210SettingsGroupBox.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.DocsAADEA110_RepresentantiveGroupBox.SuspendLayout()
        Me.DocsAADEA110_SelectRepresentativeToolStrip.SuspendLayout()
        Me.AADEA110SettingsGroupBox.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.AADEA010SettingsGroupBox.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.DocsAADED211_KADGroupBox.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.DocsAADED211_MeliGroupBox.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.DocsAADED211_EkproswpoiGroupBox.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.AADED211SettingsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Docs_OtherToolStripDropDownButton, Me.Docs_AADEToolStripDropDownButton, Me.Docs_DimosThessalonikisToolStripDropDownButton, Me.OKToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(782, 39)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Docs_OtherToolStripDropDownButton
        '
        Me.Docs_OtherToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Docs_OtherToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsOther_YDToolStripMenuItem, Me.DocsOther_EksousiodotisiToolStripMenuItem})
        Me.Docs_OtherToolStripDropDownButton.Image = My.Resources.Resources.variousdocuments64
        Me.Docs_OtherToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Docs_OtherToolStripDropDownButton.Name = "Docs_OtherToolStripDropDownButton"
        Me.Docs_OtherToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.Docs_OtherToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.Docs_OtherToolStripDropDownButton.ToolTipText = "Λοιπά έντυπα"
        '
        'DocsOther_YDToolStripMenuItem
        '
        Me.DocsOther_YDToolStripMenuItem.Image = My.Resources.Resources.variousdocuments64
        Me.DocsOther_YDToolStripMenuItem.Name = "DocsOther_YDToolStripMenuItem"
        Me.DocsOther_YDToolStripMenuItem.Size = New System.Drawing.Size(256, 26)
        Me.DocsOther_YDToolStripMenuItem.Text = "Υπεύθυνη Δήλωση"
        '
        'DocsOther_EksousiodotisiToolStripMenuItem
        '
        Me.DocsOther_EksousiodotisiToolStripMenuItem.Image = My.Resources.Resources.variousdocuments64
        Me.DocsOther_EksousiodotisiToolStripMenuItem.Name = "DocsOther_EksousiodotisiToolStripMenuItem"
        Me.DocsOther_EksousiodotisiToolStripMenuItem.Size = New System.Drawing.Size(256, 26)
        Me.DocsOther_EksousiodotisiToolStripMenuItem.Text = "Εξουσιοδότηση (γενική)"
        '
        'Docs_AADEToolStripDropDownButton
        '
        Me.Docs_AADEToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Docs_AADEToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsAADE_EksousiodotisiAFMToolStripMenuItem, Me.DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem, Me.ToolStripSeparator1, Me.DocsAADE_D210ToolStripMenuItem, Me.DocsAADE_D211ToolStripMenuItem, Me.DocsAADE_A010ToolStripMenuItem, Me.DocsAADE_A110ToolStripMenuItem})
        Me.Docs_AADEToolStripDropDownButton.Image = My.Resources.Resources.logos_aade
        Me.Docs_AADEToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Docs_AADEToolStripDropDownButton.Name = "Docs_AADEToolStripDropDownButton"
        Me.Docs_AADEToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.Docs_AADEToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.Docs_AADEToolStripDropDownButton.ToolTipText = "Έντυπα ΑΑΔΕ"
        '
        'DocsAADE_EksousiodotisiAFMToolStripMenuItem
        '
        Me.DocsAADE_EksousiodotisiAFMToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.DocsAADE_EksousiodotisiAFMToolStripMenuItem.Name = "DocsAADE_EksousiodotisiAFMToolStripMenuItem"
        Me.DocsAADE_EksousiodotisiAFMToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.DocsAADE_EksousiodotisiAFMToolStripMenuItem.Text = "Εξουσιοδότηση για ΑΦΜ και Κλειδάριθμο"
        '
        'DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem
        '
        Me.DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem.Name = "DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem"
        Me.DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem.Text = "Εξουσιοδότηση για  Κλειδάριθμο"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(372, 6)
        '
        'DocsAADE_D210ToolStripMenuItem
        '
        Me.DocsAADE_D210ToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.DocsAADE_D210ToolStripMenuItem.Name = "DocsAADE_D210ToolStripMenuItem"
        Me.DocsAADE_D210ToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.DocsAADE_D210ToolStripMenuItem.Text = "Δ210"
        '
        'DocsAADE_D211ToolStripMenuItem
        '
        Me.DocsAADE_D211ToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.DocsAADE_D211ToolStripMenuItem.Name = "DocsAADE_D211ToolStripMenuItem"
        Me.DocsAADE_D211ToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.DocsAADE_D211ToolStripMenuItem.Text = "Δ211"
        '
        'DocsAADE_A010ToolStripMenuItem
        '
        Me.DocsAADE_A010ToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.DocsAADE_A010ToolStripMenuItem.Name = "DocsAADE_A010ToolStripMenuItem"
        Me.DocsAADE_A010ToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.DocsAADE_A010ToolStripMenuItem.Text = "Α010 Αίτηση"
        '
        'DocsAADE_A110ToolStripMenuItem
        '
        Me.DocsAADE_A110ToolStripMenuItem.Image = My.Resources.Resources.logos_aade
        Me.DocsAADE_A110ToolStripMenuItem.Name = "DocsAADE_A110ToolStripMenuItem"
        Me.DocsAADE_A110ToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.DocsAADE_A110ToolStripMenuItem.Text = "Α110 Αίτηση μητρώου"
        '
        'Docs_DimosThessalonikisToolStripDropDownButton
        '
        Me.Docs_DimosThessalonikisToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Docs_DimosThessalonikisToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsDT_ThesibyParkpalToolStripMenuItem})
        Me.Docs_DimosThessalonikisToolStripDropDownButton.Image = My.Resources.Resources.logos_municipality
        Me.Docs_DimosThessalonikisToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Docs_DimosThessalonikisToolStripDropDownButton.Name = "Docs_DimosThessalonikisToolStripDropDownButton"
        Me.Docs_DimosThessalonikisToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.Docs_DimosThessalonikisToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.Docs_DimosThessalonikisToolStripDropDownButton.ToolTipText = "Έντυπα Δήμου Θεσσαλονίκης"
        '
        'DocsDT_ThesibyParkpalToolStripMenuItem
        '
        Me.DocsDT_ThesibyParkpalToolStripMenuItem.Image = My.Resources.Resources.logos_municipality
        Me.DocsDT_ThesibyParkpalToolStripMenuItem.Name = "DocsDT_ThesibyParkpalToolStripMenuItem"
        Me.DocsDT_ThesibyParkpalToolStripMenuItem.Size = New System.Drawing.Size(203, 26)
        Me.DocsDT_ThesibyParkpalToolStripMenuItem.Text = "THESi by Parkpal"
        '
        'OKToolStripButton
        '
        Me.OKToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.OKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OKToolStripButton.Image = My.Resources.Resources.createdocument128
        Me.OKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OKToolStripButton.Name = "OKToolStripButton"
        Me.OKToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.OKToolStripButton.Text = "ToolStripButton1"
        Me.OKToolStripButton.ToolTipText = "Δημιουργία εντύπου"
        '
        'EksousiodotisiDetailsGroupBox
        '
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.DocsEksousiodotisi_ActiveClientTextBox)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.ToolStrip2)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.Label3)
        Me.EksousiodotisiDetailsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.EksousiodotisiDetailsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.EksousiodotisiDetailsGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.EksousiodotisiDetailsGroupBox.Name = "EksousiodotisiDetailsGroupBox"
        Me.EksousiodotisiDetailsGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.EksousiodotisiDetailsGroupBox.Size = New System.Drawing.Size(768, 89)
        Me.EksousiodotisiDetailsGroupBox.TabIndex = 17
        Me.EksousiodotisiDetailsGroupBox.TabStop = False
        Me.EksousiodotisiDetailsGroupBox.Text = "Στοιχεία Εξουσιοδοτούμενου"
        '
        'DocsEksousiodotisi_ActiveClientTextBox
        '
        Me.DocsEksousiodotisi_ActiveClientTextBox.Location = New System.Drawing.Point(160, 54)
        Me.DocsEksousiodotisi_ActiveClientTextBox.Name = "DocsEksousiodotisi_ActiveClientTextBox"
        Me.DocsEksousiodotisi_ActiveClientTextBox.ReadOnly = True
        Me.DocsEksousiodotisi_ActiveClientTextBox.Size = New System.Drawing.Size(538, 22)
        Me.DocsEksousiodotisi_ActiveClientTextBox.TabIndex = 6
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsEksousiodotisi_SelectToolStripButton, Me.DocsEksousiodotisi_ClearToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(4, 19)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(760, 27)
        Me.ToolStrip2.TabIndex = 5
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'DocsEksousiodotisi_SelectToolStripButton
        '
        Me.DocsEksousiodotisi_SelectToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsEksousiodotisi_SelectToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.DocsEksousiodotisi_SelectToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsEksousiodotisi_SelectToolStripButton.Name = "DocsEksousiodotisi_SelectToolStripButton"
        Me.DocsEksousiodotisi_SelectToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsEksousiodotisi_SelectToolStripButton.Text = "ToolStripButton1"
        Me.DocsEksousiodotisi_SelectToolStripButton.ToolTipText = "Επιλογή πελάτη"
        '
        'DocsEksousiodotisi_ClearToolStripButton
        '
        Me.DocsEksousiodotisi_ClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsEksousiodotisi_ClearToolStripButton.Image = My.Resources.Resources.delete16
        Me.DocsEksousiodotisi_ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsEksousiodotisi_ClearToolStripButton.Name = "DocsEksousiodotisi_ClearToolStripButton"
        Me.DocsEksousiodotisi_ClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsEksousiodotisi_ClearToolStripButton.Text = "ToolStripButton1"
        Me.DocsEksousiodotisi_ClearToolStripButton.ToolTipText = "Διαγραφή"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 57)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Εξουσιοδοτούμενος:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsEksousiodotisi_TextTextBox
        '
        Me.DocsEksousiodotisi_TextTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocsEksousiodotisi_TextTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DocsEksousiodotisi_TextTextBox.Location = New System.Drawing.Point(3, 18)
        Me.DocsEksousiodotisi_TextTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DocsEksousiodotisi_TextTextBox.Multiline = True
        Me.DocsEksousiodotisi_TextTextBox.Name = "DocsEksousiodotisi_TextTextBox"
        Me.DocsEksousiodotisi_TextTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DocsEksousiodotisi_TextTextBox.Size = New System.Drawing.Size(762, 389)
        Me.DocsEksousiodotisi_TextTextBox.TabIndex = 15
        '
        'DocsTabControl
        '
        Me.DocsTabControl.Controls.Add(Me.TabPage1)
        Me.DocsTabControl.Controls.Add(Me.TabPage2)
        Me.DocsTabControl.Controls.Add(Me.TabPage3)
        Me.DocsTabControl.Controls.Add(Me.TabPage4)
        Me.DocsTabControl.Controls.Add(Me.TabPage5)
        Me.DocsTabControl.Controls.Add(Me.TabPage6)
        Me.DocsTabControl.Controls.Add(Me.TabPage7)
        Me.DocsTabControl.Controls.Add(Me.TabPage8)
        Me.DocsTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocsTabControl.Location = New System.Drawing.Point(0, 39)
        Me.DocsTabControl.Name = "DocsTabControl"
        Me.DocsTabControl.SelectedIndex = 0
        Me.DocsTabControl.Size = New System.Drawing.Size(782, 534)
        Me.DocsTabControl.TabIndex = 18
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.EksousiodotisiDetailsTextGroupBox)
        Me.TabPage1.Controls.Add(Me.EksousiodotisiDetailsGroupBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(774, 505)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Εξουσιοδότηση"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'EksousiodotisiDetailsTextGroupBox
        '
        Me.EksousiodotisiDetailsTextGroupBox.Controls.Add(Me.DocsEksousiodotisi_TextTextBox)
        Me.EksousiodotisiDetailsTextGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EksousiodotisiDetailsTextGroupBox.Location = New System.Drawing.Point(3, 92)
        Me.EksousiodotisiDetailsTextGroupBox.Name = "EksousiodotisiDetailsTextGroupBox"
        Me.EksousiodotisiDetailsTextGroupBox.Size = New System.Drawing.Size(768, 410)
        Me.EksousiodotisiDetailsTextGroupBox.TabIndex = 18
        Me.EksousiodotisiDetailsTextGroupBox.TabStop = False
        Me.EksousiodotisiDetailsTextGroupBox.Text = "Κείμενο"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.YDDetailsTextGroupBox)
        Me.TabPage2.Controls.Add(Me.YDDetailsGroupBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(774, 505)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Υπεύθυνη δήλωση"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'YDDetailsTextGroupBox
        '
        Me.YDDetailsTextGroupBox.Controls.Add(Me.DocsYD_TextTextBox)
        Me.YDDetailsTextGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.YDDetailsTextGroupBox.Location = New System.Drawing.Point(3, 73)
        Me.YDDetailsTextGroupBox.Name = "YDDetailsTextGroupBox"
        Me.YDDetailsTextGroupBox.Size = New System.Drawing.Size(768, 429)
        Me.YDDetailsTextGroupBox.TabIndex = 19
        Me.YDDetailsTextGroupBox.TabStop = False
        Me.YDDetailsTextGroupBox.Text = "Κείμενο"
        '
        'DocsYD_TextTextBox
        '
        Me.DocsYD_TextTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocsYD_TextTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DocsYD_TextTextBox.Location = New System.Drawing.Point(3, 18)
        Me.DocsYD_TextTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DocsYD_TextTextBox.Multiline = True
        Me.DocsYD_TextTextBox.Name = "DocsYD_TextTextBox"
        Me.DocsYD_TextTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DocsYD_TextTextBox.Size = New System.Drawing.Size(762, 408)
        Me.DocsYD_TextTextBox.TabIndex = 15
        '
        'YDDetailsGroupBox
        '
        Me.YDDetailsGroupBox.Controls.Add(Me.DocsYD_ForeasTextBox)
        Me.YDDetailsGroupBox.Controls.Add(Me.Label1)
        Me.YDDetailsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.YDDetailsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.YDDetailsGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.YDDetailsGroupBox.Name = "YDDetailsGroupBox"
        Me.YDDetailsGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.YDDetailsGroupBox.Size = New System.Drawing.Size(768, 70)
        Me.YDDetailsGroupBox.TabIndex = 20
        Me.YDDetailsGroupBox.TabStop = False
        Me.YDDetailsGroupBox.Text = "Στοιχεία Φορέα"
        '
        'DocsYD_ForeasTextBox
        '
        Me.DocsYD_ForeasTextBox.Location = New System.Drawing.Point(106, 29)
        Me.DocsYD_ForeasTextBox.Name = "DocsYD_ForeasTextBox"
        Me.DocsYD_ForeasTextBox.Size = New System.Drawing.Size(592, 22)
        Me.DocsYD_ForeasTextBox.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(19, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Φορέας:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox)
        Me.TabPage3.Controls.Add(Me.AADEEksousiodotisiDetailsOtherPersonGroupBox)
        Me.TabPage3.Controls.Add(Me.DocsAADEEksousiodotisi_ForOtherCheckBox)
        Me.TabPage3.Controls.Add(Me.AADEEksousiodotisiDetailsGroupBox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(774, 505)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ΑΑΔΕ Εξουσιοδοτήσεις"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DocsAADEEksousiodotisi_KeyDeliverCheckBox
        '
        Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox.Location = New System.Drawing.Point(3, 221)
        Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox.Name = "DocsAADEEksousiodotisi_KeyDeliverCheckBox"
        Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox.Size = New System.Drawing.Size(768, 40)
        Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox.TabIndex = 21
        Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox.Text = "Το εξουσιοδοτημένο πρόσωπο να παραλάβει τον κλειδάριθμο."
        Me.DocsAADEEksousiodotisi_KeyDeliverCheckBox.UseVisualStyleBackColor = True
        '
        'AADEEksousiodotisiDetailsOtherPersonGroupBox
        '
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Controls.Add(Me.DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Controls.Add(Me.ToolStrip4)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Controls.Add(Me.Label4)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Location = New System.Drawing.Point(3, 132)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Name = "AADEEksousiodotisiDetailsOtherPersonGroupBox"
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Size = New System.Drawing.Size(768, 89)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.TabIndex = 20
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.TabStop = False
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.Text = "Στοιχεία άλλου προσώπου"
        '
        'DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox
        '
        Me.DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Location = New System.Drawing.Point(160, 54)
        Me.DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Name = "DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox"
        Me.DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.ReadOnly = True
        Me.DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Size = New System.Drawing.Size(538, 22)
        Me.DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.TabIndex = 6
        '
        'ToolStrip4
        '
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton, Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton})
        Me.ToolStrip4.Location = New System.Drawing.Point(4, 19)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(760, 27)
        Me.ToolStrip4.TabIndex = 5
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton
        '
        Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.Name = "DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton"
        Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.ToolTipText = "Επιλογή πελάτη"
        '
        'DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton
        '
        Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton.Image = My.Resources.Resources.delete16
        Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton.Name = "DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton"
        Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton.ToolTipText = "Διαγραφή"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Άλλο πρόσωπο:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADEEksousiodotisi_ForOtherCheckBox
        '
        Me.DocsAADEEksousiodotisi_ForOtherCheckBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DocsAADEEksousiodotisi_ForOtherCheckBox.Location = New System.Drawing.Point(3, 92)
        Me.DocsAADEEksousiodotisi_ForOtherCheckBox.Name = "DocsAADEEksousiodotisi_ForOtherCheckBox"
        Me.DocsAADEEksousiodotisi_ForOtherCheckBox.Size = New System.Drawing.Size(768, 40)
        Me.DocsAADEEksousiodotisi_ForOtherCheckBox.TabIndex = 19
        Me.DocsAADEEksousiodotisi_ForOtherCheckBox.Text = "Για λογαριασμό άλλου/άλλης"
        Me.DocsAADEEksousiodotisi_ForOtherCheckBox.UseVisualStyleBackColor = True
        '
        'AADEEksousiodotisiDetailsGroupBox
        '
        Me.AADEEksousiodotisiDetailsGroupBox.Controls.Add(Me.DocsAADEEksousiodotisi_ActiveClientTextBox)
        Me.AADEEksousiodotisiDetailsGroupBox.Controls.Add(Me.ToolStrip3)
        Me.AADEEksousiodotisiDetailsGroupBox.Controls.Add(Me.Label2)
        Me.AADEEksousiodotisiDetailsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AADEEksousiodotisiDetailsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.AADEEksousiodotisiDetailsGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AADEEksousiodotisiDetailsGroupBox.Name = "AADEEksousiodotisiDetailsGroupBox"
        Me.AADEEksousiodotisiDetailsGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.AADEEksousiodotisiDetailsGroupBox.Size = New System.Drawing.Size(768, 89)
        Me.AADEEksousiodotisiDetailsGroupBox.TabIndex = 18
        Me.AADEEksousiodotisiDetailsGroupBox.TabStop = False
        Me.AADEEksousiodotisiDetailsGroupBox.Text = "Στοιχεία Εξουσιοδοτούμενου"
        '
        'DocsAADEEksousiodotisi_ActiveClientTextBox
        '
        Me.DocsAADEEksousiodotisi_ActiveClientTextBox.Location = New System.Drawing.Point(160, 54)
        Me.DocsAADEEksousiodotisi_ActiveClientTextBox.Name = "DocsAADEEksousiodotisi_ActiveClientTextBox"
        Me.DocsAADEEksousiodotisi_ActiveClientTextBox.ReadOnly = True
        Me.DocsAADEEksousiodotisi_ActiveClientTextBox.Size = New System.Drawing.Size(538, 22)
        Me.DocsAADEEksousiodotisi_ActiveClientTextBox.TabIndex = 6
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsAADEEksousiodotisi_SelectToolStripButton, Me.DocsAADEEksousiodotisi_ClearToolStripButton})
        Me.ToolStrip3.Location = New System.Drawing.Point(4, 19)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(760, 27)
        Me.ToolStrip3.TabIndex = 5
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'DocsAADEEksousiodotisi_SelectToolStripButton
        '
        Me.DocsAADEEksousiodotisi_SelectToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADEEksousiodotisi_SelectToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.DocsAADEEksousiodotisi_SelectToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADEEksousiodotisi_SelectToolStripButton.Name = "DocsAADEEksousiodotisi_SelectToolStripButton"
        Me.DocsAADEEksousiodotisi_SelectToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADEEksousiodotisi_SelectToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADEEksousiodotisi_SelectToolStripButton.ToolTipText = "Επιλογή πελάτη"
        '
        'DocsAADEEksousiodotisi_ClearToolStripButton
        '
        Me.DocsAADEEksousiodotisi_ClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADEEksousiodotisi_ClearToolStripButton.Image = My.Resources.Resources.delete16
        Me.DocsAADEEksousiodotisi_ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADEEksousiodotisi_ClearToolStripButton.Name = "DocsAADEEksousiodotisi_ClearToolStripButton"
        Me.DocsAADEEksousiodotisi_ClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADEEksousiodotisi_ClearToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADEEksousiodotisi_ClearToolStripButton.ToolTipText = "Διαγραφή"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 57)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Εξουσιοδοτούμενος:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.DocsAADED210_SxetizomenoiGroupBox)
        Me.TabPage4.Controls.Add(Me.AADED210SettingsGroupBox)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(774, 505)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ΑΑΔΕ Δ210"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'DocsAADED210_SxetizomenoiGroupBox
        '
        Me.DocsAADED210_SxetizomenoiGroupBox.Controls.Add(Me.DocsAADED210_SxetizomenoiListView)
        Me.DocsAADED210_SxetizomenoiGroupBox.Controls.Add(Me.ToolStrip5)
        Me.DocsAADED210_SxetizomenoiGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DocsAADED210_SxetizomenoiGroupBox.Location = New System.Drawing.Point(3, 278)
        Me.DocsAADED210_SxetizomenoiGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DocsAADED210_SxetizomenoiGroupBox.Name = "DocsAADED210_SxetizomenoiGroupBox"
        Me.DocsAADED210_SxetizomenoiGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.DocsAADED210_SxetizomenoiGroupBox.Size = New System.Drawing.Size(768, 160)
        Me.DocsAADED210_SxetizomenoiGroupBox.TabIndex = 23
        Me.DocsAADED210_SxetizomenoiGroupBox.TabStop = False
        Me.DocsAADED210_SxetizomenoiGroupBox.Text = "Σχετιζόμενοι"
        '
        'DocsAADED210_SxetizomenoiListView
        '
        Me.DocsAADED210_SxetizomenoiListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.DocsAADED210_SxetizomenoiListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocsAADED210_SxetizomenoiListView.FullRowSelect = True
        Me.DocsAADED210_SxetizomenoiListView.GridLines = True
        Me.DocsAADED210_SxetizomenoiListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DocsAADED210_SxetizomenoiListView.HideSelection = False
        Me.DocsAADED210_SxetizomenoiListView.Location = New System.Drawing.Point(4, 47)
        Me.DocsAADED210_SxetizomenoiListView.Name = "DocsAADED210_SxetizomenoiListView"
        Me.DocsAADED210_SxetizomenoiListView.Size = New System.Drawing.Size(760, 109)
        Me.DocsAADED210_SxetizomenoiListView.TabIndex = 6
        Me.DocsAADED210_SxetizomenoiListView.UseCompatibleStateImageBehavior = False
        Me.DocsAADED210_SxetizomenoiListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ID"
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ΑΦΜ"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Ονοματεπώνυμο"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Είδος σχέσης"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsAADED210_SxetizomenoiAddToolStripButton, Me.DocsAADED210_SxetizomenoiDeleteToolStripButton, Me.ToolStripSeparator4, Me.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox, Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton})
        Me.ToolStrip5.Location = New System.Drawing.Point(4, 19)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(760, 28)
        Me.ToolStrip5.TabIndex = 5
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'DocsAADED210_SxetizomenoiAddToolStripButton
        '
        Me.DocsAADED210_SxetizomenoiAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED210_SxetizomenoiAddToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.DocsAADED210_SxetizomenoiAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED210_SxetizomenoiAddToolStripButton.Name = "DocsAADED210_SxetizomenoiAddToolStripButton"
        Me.DocsAADED210_SxetizomenoiAddToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.DocsAADED210_SxetizomenoiAddToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED210_SxetizomenoiAddToolStripButton.ToolTipText = "Επιλογή πελάτη"
        '
        'DocsAADED210_SxetizomenoiDeleteToolStripButton
        '
        Me.DocsAADED210_SxetizomenoiDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED210_SxetizomenoiDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.DocsAADED210_SxetizomenoiDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED210_SxetizomenoiDeleteToolStripButton.Name = "DocsAADED210_SxetizomenoiDeleteToolStripButton"
        Me.DocsAADED210_SxetizomenoiDeleteToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.DocsAADED210_SxetizomenoiDeleteToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED210_SxetizomenoiDeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 28)
        '
        'DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox
        '
        Me.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.Items.AddRange(New Object() {"ΑΣΚΩΝ ΓΟΝΙΚΗ ΜΕΡΙΜΝΑ", "ΑΣΚΩΝ ΕΠΙΜΕΛΕΙΑ", "ΕΓΓΥΗΤΗΣ", "ΕΓΓΥΤΕΡΟΣ ΣΥΓΓΕΝΗΣ", "ΕΚΚΑΘΑΡΙΣΤΗΣ ΔΙΑΘΗΚΗΣ", "ΚΗΔΕΜΟΝΑΣ", "ΚΛΗΡΟΝΟΜΟΣ", "ΜΕΣΕΓΓΥΟΥΧΟΣ", "ΠΛΗΡΕΞΟΥΣΙΟΣ", "ΠΡΟΣΩΡΙΝΟΣ ΕΠΙΤΡΟΠΟΣ ΑΝΗΛΙΚΟΥ", "ΦΟΡΟΛΟΓΙΚΟΣ ΕΚΠΡΟΣΩΠΟΣ ΑΡΘΡ 8 ΚΦΔ"})
        Me.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.Name = "DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox"
        Me.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.Size = New System.Drawing.Size(400, 28)
        Me.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.ToolTipText = "Επιλέξτε μια ιδιότητα και πατήστε το πλήκτρο δεξιά ώστε να εισαχθεί στις επιλεγμέ" &
    "νες εγγραφές."
        '
        'DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton
        '
        Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.Image = My.Resources.Resources.ok16
        Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.Name = "DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton"
        Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.ToolTipText = "Εισαγωγή είδου σχέσης σε επιλεγμένες εγγραφές"
        '
        'AADED210SettingsGroupBox
        '
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_ForologikosNotCheckBox)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_KatastasiForologoumenouComboBox)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.Label5)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_ResidencePermitTypeComboBox)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.Label7)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_ForologikosCheckBox)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_FamilyStatusCheckBox)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_AddressCheckBox)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_IDCheckBox)
        Me.AADED210SettingsGroupBox.Controls.Add(Me.DocsAADED210_AllInfoCheckBox)
        Me.AADED210SettingsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AADED210SettingsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.AADED210SettingsGroupBox.Name = "AADED210SettingsGroupBox"
        Me.AADED210SettingsGroupBox.Size = New System.Drawing.Size(768, 275)
        Me.AADED210SettingsGroupBox.TabIndex = 0
        Me.AADED210SettingsGroupBox.TabStop = False
        Me.AADED210SettingsGroupBox.Text = "Επιλογές χρήσης εντύπου"
        '
        'DocsAADED210_ForologikosOnlyDocumentsCheckBox
        '
        Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox.AutoSize = True
        Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox.Location = New System.Drawing.Point(6, 213)
        Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox.Name = "DocsAADED210_ForologikosOnlyDocumentsCheckBox"
        Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox.Size = New System.Drawing.Size(382, 20)
        Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox.TabIndex = 22
        Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox.Text = "Κοινοποίηση εγγράφων ΜΟΝΟ σε φορολογικό εκπρόσωπο."
        Me.DocsAADED210_ForologikosOnlyDocumentsCheckBox.UseVisualStyleBackColor = True
        '
        'DocsAADED210_ForologikosNotCheckBox
        '
        Me.DocsAADED210_ForologikosNotCheckBox.AutoSize = True
        Me.DocsAADED210_ForologikosNotCheckBox.Location = New System.Drawing.Point(5, 187)
        Me.DocsAADED210_ForologikosNotCheckBox.Name = "DocsAADED210_ForologikosNotCheckBox"
        Me.DocsAADED210_ForologikosNotCheckBox.Size = New System.Drawing.Size(404, 20)
        Me.DocsAADED210_ForologikosNotCheckBox.TabIndex = 21
        Me.DocsAADED210_ForologikosNotCheckBox.Text = "Κάτοικος εξωτερικού χωρίς ορισμό φορολογικού εκπροσώπου."
        Me.DocsAADED210_ForologikosNotCheckBox.UseVisualStyleBackColor = True
        '
        'DocsAADED210_KatastasiForologoumenouComboBox
        '
        Me.DocsAADED210_KatastasiForologoumenouComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED210_KatastasiForologoumenouComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED210_KatastasiForologoumenouComboBox.FormattingEnabled = True
        Me.DocsAADED210_KatastasiForologoumenouComboBox.Items.AddRange(New Object() {"ΔΙΚΑΣΤΙΚΗ ΣΥΜΠΑΡΑΣΤΑΣΗ", "ΔΙΚΑΣΤΙΚΗ ΑΠΑΓΟΡΕΥΣΗ", "ΝΟΜΙΜΗ ΑΠΑΓΟΡΕΥΣΗ", "ΣΧΟΛΑΖΟΥΣΑ ΚΛΗΡΟΝΟΜΙΑ", "ΚΛΗΡΟΝΟΜΙΑ ΥΠΟ ΕΚΚΑΘΑΡΙΣΗ", "ΣΕ ΑΦΑΝΕΙΑ", "ΕΠΟΧΙΑΚΟΙ ΕΡΓΑΤΕΣ", "ΑΣΥΝΟΔΕΥΤΟΣ ΑΝΗΛΙΚΟΣ", "ΑΝΗΛΙΚΟΣ", "ΦΟΡΟΛΟΓΙΚΟΣ ΚΑΤΟΙΚΟΣ ΑΛΛΟΔΑΠΗΣ"})
        Me.DocsAADED210_KatastasiForologoumenouComboBox.Location = New System.Drawing.Point(245, 131)
        Me.DocsAADED210_KatastasiForologoumenouComboBox.Name = "DocsAADED210_KatastasiForologoumenouComboBox"
        Me.DocsAADED210_KatastasiForologoumenouComboBox.Size = New System.Drawing.Size(453, 24)
        Me.DocsAADED210_KatastasiForologoumenouComboBox.TabIndex = 19
        Me.DocsToolTip.SetToolTip(Me.DocsAADED210_KatastasiForologoumenouComboBox, "Το πεδίο δεν συμπληρώνεται όταν δεν εμπίπτετε σε μία από τις κατηγορίες των τιμών " &
        "του" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "πίνακα. Αν απαιτείται σχετιζόμενος ΑΦΜ, συμπληρώνετε τον πίνακα Σ" &
        "χετιζόμενων.")
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(233, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Κατάσταση φορολογούμενου:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADED210_ResidencePermitTypeComboBox
        '
        Me.DocsAADED210_ResidencePermitTypeComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED210_ResidencePermitTypeComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED210_ResidencePermitTypeComboBox.FormattingEnabled = True
        Me.DocsAADED210_ResidencePermitTypeComboBox.Items.AddRange(New Object() {"ΑΔΕΙΑ ΔΙΑΜΟΝΗΣ ΕΝΙΑΙΟΥ ΤΥΠΟΥ", "ΑΔΕΙΑ ΠΡΟΣΩΡΙΝΗΣ ΠΡΟΣΤΑΣΙΑΣ", "ΑΔΕΙΑ ΔΙΑΜΟΝΗΣ ΕΠΙΚΟΥΡΙΚΗΣ ΠΡΟΣΤΑΣΙΑΣ", "ΑΔΕΙΑ ΔΙΑΜ ΥΠΗΚ ΤΡΙΤ ΧΩΡ ΧΩΡΙΣ ΔΙΑΒΑΤ", "ΔΕΛΤΙΟ ΑΙΤΟΥΝΤΟΣ ΔΙΕΘΝΗ ΠΡΟΣΤΑΣΙΑ", "ΘΕΩΡΗΣΗ ΕΙΣΟΔΟΥ ΜΕ ΔΙΚΑΙΩΜΑ ΕΡΓΑΣΙΑΣ", "ΑΔΕΤ ΔΙΚΑΙΟΥΧΟΣ ΔΙΕΘΝ ΠΡΟΣΤΑΣΙΑΣ", "ΕΙΔ ΔΕΛΤ ΠΟΛΙΤΙΚΟΥ ΦΥΓΑΔ"})
        Me.DocsAADED210_ResidencePermitTypeComboBox.Location = New System.Drawing.Point(160, 239)
        Me.DocsAADED210_ResidencePermitTypeComboBox.Name = "DocsAADED210_ResidencePermitTypeComboBox"
        Me.DocsAADED210_ResidencePermitTypeComboBox.Size = New System.Drawing.Size(538, 24)
        Me.DocsAADED210_ResidencePermitTypeComboBox.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(7, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(147, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Άδεια διαμονής:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADED210_ForologikosCheckBox
        '
        Me.DocsAADED210_ForologikosCheckBox.AutoSize = True
        Me.DocsAADED210_ForologikosCheckBox.Location = New System.Drawing.Point(6, 161)
        Me.DocsAADED210_ForologikosCheckBox.Name = "DocsAADED210_ForologikosCheckBox"
        Me.DocsAADED210_ForologikosCheckBox.Size = New System.Drawing.Size(386, 20)
        Me.DocsAADED210_ForologikosCheckBox.TabIndex = 4
        Me.DocsAADED210_ForologikosCheckBox.Text = "Κάτοικος εξωτερικού με ορισμό φορολογικού εκπροσώπου."
        Me.DocsAADED210_ForologikosCheckBox.UseVisualStyleBackColor = True
        '
        'DocsAADED210_FamilyStatusCheckBox
        '
        Me.DocsAADED210_FamilyStatusCheckBox.AutoSize = True
        Me.DocsAADED210_FamilyStatusCheckBox.Location = New System.Drawing.Point(6, 111)
        Me.DocsAADED210_FamilyStatusCheckBox.Name = "DocsAADED210_FamilyStatusCheckBox"
        Me.DocsAADED210_FamilyStatusCheckBox.Size = New System.Drawing.Size(464, 20)
        Me.DocsAADED210_FamilyStatusCheckBox.TabIndex = 3
        Me.DocsAADED210_FamilyStatusCheckBox.Text = "Συμπλήρωση πληροφοριακών στοιχείων (οικογενειακής κατάστασης κτλ)."
        Me.DocsAADED210_FamilyStatusCheckBox.UseVisualStyleBackColor = True
        '
        'DocsAADED210_AddressCheckBox
        '
        Me.DocsAADED210_AddressCheckBox.AutoSize = True
        Me.DocsAADED210_AddressCheckBox.Location = New System.Drawing.Point(6, 85)
        Me.DocsAADED210_AddressCheckBox.Name = "DocsAADED210_AddressCheckBox"
        Me.DocsAADED210_AddressCheckBox.Size = New System.Drawing.Size(372, 20)
        Me.DocsAADED210_AddressCheckBox.TabIndex = 2
        Me.DocsAADED210_AddressCheckBox.Text = "Συμπλήρωση στοιχείων επικοινωνίας (αλλαγή διεύθυνσης)."
        Me.DocsAADED210_AddressCheckBox.UseVisualStyleBackColor = True
        '
        'DocsAADED210_IDCheckBox
        '
        Me.DocsAADED210_IDCheckBox.AutoSize = True
        Me.DocsAADED210_IDCheckBox.Location = New System.Drawing.Point(6, 59)
        Me.DocsAADED210_IDCheckBox.Name = "DocsAADED210_IDCheckBox"
        Me.DocsAADED210_IDCheckBox.Size = New System.Drawing.Size(492, 20)
        Me.DocsAADED210_IDCheckBox.TabIndex = 1
        Me.DocsAADED210_IDCheckBox.Text = "Συμπλήρωση στοιχείων ταυτοποίησης (αλλαγή ταυτότητας ή άδειας διαμονής)."
        Me.DocsAADED210_IDCheckBox.UseVisualStyleBackColor = True
        '
        'DocsAADED210_AllInfoCheckBox
        '
        Me.DocsAADED210_AllInfoCheckBox.AutoSize = True
        Me.DocsAADED210_AllInfoCheckBox.Location = New System.Drawing.Point(6, 33)
        Me.DocsAADED210_AllInfoCheckBox.Name = "DocsAADED210_AllInfoCheckBox"
        Me.DocsAADED210_AllInfoCheckBox.Size = New System.Drawing.Size(304, 20)
        Me.DocsAADED210_AllInfoCheckBox.TabIndex = 0
        Me.DocsAADED210_AllInfoCheckBox.Text = "Συμπλήρωση όλων των προσωπικών στοιχείων."
        Me.DocsAADED210_AllInfoCheckBox.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(774, 505)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "THESi by Parkpal"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DocsThesiPlateNumberButton)
        Me.GroupBox2.Controls.Add(Me.DocsThesiZwniComboBox)
        Me.GroupBox2.Controls.Add(Me.DocsThesiPlateNumberTextBox)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.DocsThesiCardNumberTextBox)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(3, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(768, 133)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Επιπλέον στοιχεία αίτησης"
        '
        'DocsThesiPlateNumberButton
        '
        Me.DocsThesiPlateNumberButton.Image = My.Resources.Resources.add16
        Me.DocsThesiPlateNumberButton.Location = New System.Drawing.Point(325, 89)
        Me.DocsThesiPlateNumberButton.Name = "DocsThesiPlateNumberButton"
        Me.DocsThesiPlateNumberButton.Size = New System.Drawing.Size(30, 24)
        Me.DocsThesiPlateNumberButton.TabIndex = 13
        Me.DocsThesiPlateNumberButton.UseVisualStyleBackColor = True
        '
        'DocsThesiZwniComboBox
        '
        Me.DocsThesiZwniComboBox.FormattingEnabled = True
        Me.DocsThesiZwniComboBox.Items.AddRange(New Object() {"Α'", "Γ'"})
        Me.DocsThesiZwniComboBox.Location = New System.Drawing.Point(181, 59)
        Me.DocsThesiZwniComboBox.Name = "DocsThesiZwniComboBox"
        Me.DocsThesiZwniComboBox.Size = New System.Drawing.Size(138, 24)
        Me.DocsThesiZwniComboBox.TabIndex = 12
        '
        'DocsThesiPlateNumberTextBox
        '
        Me.DocsThesiPlateNumberTextBox.Location = New System.Drawing.Point(181, 89)
        Me.DocsThesiPlateNumberTextBox.Name = "DocsThesiPlateNumberTextBox"
        Me.DocsThesiPlateNumberTextBox.Size = New System.Drawing.Size(138, 22)
        Me.DocsThesiPlateNumberTextBox.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(7, 92)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(167, 16)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Πινακίδα κυκλοφορίας:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(13, 62)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(161, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Ζώνη:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsThesiCardNumberTextBox
        '
        Me.DocsThesiCardNumberTextBox.Location = New System.Drawing.Point(181, 25)
        Me.DocsThesiCardNumberTextBox.Name = "DocsThesiCardNumberTextBox"
        Me.DocsThesiCardNumberTextBox.Size = New System.Drawing.Size(138, 22)
        Me.DocsThesiCardNumberTextBox.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 31)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(164, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Αριθμός κάρτας:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DocsThesiDocTypeComboBox)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(768, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Είδος εντύπου"
        '
        'DocsThesiDocTypeComboBox
        '
        Me.DocsThesiDocTypeComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocsThesiDocTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DocsThesiDocTypeComboBox.FormattingEnabled = True
        Me.DocsThesiDocTypeComboBox.Items.AddRange(New Object() {"Αρχική αίτηση χορήγησης κάρτας στάθμευσης", "Ανανέωση κάρτας στάθμευσης"})
        Me.DocsThesiDocTypeComboBox.Location = New System.Drawing.Point(3, 18)
        Me.DocsThesiDocTypeComboBox.Name = "DocsThesiDocTypeComboBox"
        Me.DocsThesiDocTypeComboBox.Size = New System.Drawing.Size(762, 24)
        Me.DocsThesiDocTypeComboBox.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.DocsAADEA110_RepresentantiveGroupBox)
        Me.TabPage6.Controls.Add(Me.AADEA110SettingsGroupBox)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(774, 505)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "ΑΑΔΕ Α110"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'DocsAADEA110_RepresentantiveGroupBox
        '
        Me.DocsAADEA110_RepresentantiveGroupBox.Controls.Add(Me.DocsAADEA110_RepresentantiveTextBox)
        Me.DocsAADEA110_RepresentantiveGroupBox.Controls.Add(Me.DocsAADEA110_SelectRepresentativeToolStrip)
        Me.DocsAADEA110_RepresentantiveGroupBox.Controls.Add(Me.Label13)
        Me.DocsAADEA110_RepresentantiveGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DocsAADEA110_RepresentantiveGroupBox.Location = New System.Drawing.Point(3, 285)
        Me.DocsAADEA110_RepresentantiveGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DocsAADEA110_RepresentantiveGroupBox.Name = "DocsAADEA110_RepresentantiveGroupBox"
        Me.DocsAADEA110_RepresentantiveGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.DocsAADEA110_RepresentantiveGroupBox.Size = New System.Drawing.Size(768, 89)
        Me.DocsAADEA110_RepresentantiveGroupBox.TabIndex = 18
        Me.DocsAADEA110_RepresentantiveGroupBox.TabStop = False
        Me.DocsAADEA110_RepresentantiveGroupBox.Text = "Στοιχεία Εκπροσώπου"
        '
        'DocsAADEA110_RepresentantiveTextBox
        '
        Me.DocsAADEA110_RepresentantiveTextBox.Location = New System.Drawing.Point(227, 54)
        Me.DocsAADEA110_RepresentantiveTextBox.Name = "DocsAADEA110_RepresentantiveTextBox"
        Me.DocsAADEA110_RepresentantiveTextBox.ReadOnly = True
        Me.DocsAADEA110_RepresentantiveTextBox.Size = New System.Drawing.Size(489, 22)
        Me.DocsAADEA110_RepresentantiveTextBox.TabIndex = 6
        '
        'DocsAADEA110_SelectRepresentativeToolStrip
        '
        Me.DocsAADEA110_SelectRepresentativeToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.DocsAADEA110_SelectRepresentativeToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsAADEA110_SelectRepresentantiveToolStripButton, Me.DocsAADEA110_ClearRepresentantiveToolStripButton})
        Me.DocsAADEA110_SelectRepresentativeToolStrip.Location = New System.Drawing.Point(4, 19)
        Me.DocsAADEA110_SelectRepresentativeToolStrip.Name = "DocsAADEA110_SelectRepresentativeToolStrip"
        Me.DocsAADEA110_SelectRepresentativeToolStrip.Size = New System.Drawing.Size(760, 27)
        Me.DocsAADEA110_SelectRepresentativeToolStrip.TabIndex = 5
        Me.DocsAADEA110_SelectRepresentativeToolStrip.Text = "ToolStrip7"
        '
        'DocsAADEA110_SelectRepresentantiveToolStripButton
        '
        Me.DocsAADEA110_SelectRepresentantiveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADEA110_SelectRepresentantiveToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.DocsAADEA110_SelectRepresentantiveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADEA110_SelectRepresentantiveToolStripButton.Name = "DocsAADEA110_SelectRepresentantiveToolStripButton"
        Me.DocsAADEA110_SelectRepresentantiveToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADEA110_SelectRepresentantiveToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADEA110_SelectRepresentantiveToolStripButton.ToolTipText = "Επιλογή πελάτη"
        '
        'DocsAADEA110_ClearRepresentantiveToolStripButton
        '
        Me.DocsAADEA110_ClearRepresentantiveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADEA110_ClearRepresentantiveToolStripButton.Image = My.Resources.Resources.delete16
        Me.DocsAADEA110_ClearRepresentantiveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADEA110_ClearRepresentantiveToolStripButton.Name = "DocsAADEA110_ClearRepresentantiveToolStripButton"
        Me.DocsAADEA110_ClearRepresentantiveToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADEA110_ClearRepresentantiveToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADEA110_ClearRepresentantiveToolStripButton.ToolTipText = "Διαγραφή"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 57)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(212, 16)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Εκπρόσωπος:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AADEA110SettingsGroupBox
        '
        Me.AADEA110SettingsGroupBox.Controls.Add(Me.Label15)
        Me.AADEA110SettingsGroupBox.Controls.Add(Me.DocsAADEA110_ExplainTextBox)
        Me.AADEA110SettingsGroupBox.Controls.Add(Me.DocsAADEA110_ReasonOtherTextBox)
        Me.AADEA110SettingsGroupBox.Controls.Add(Me.Label14)
        Me.AADEA110SettingsGroupBox.Controls.Add(Me.DocsAADEA110_ReasonComboBox)
        Me.AADEA110SettingsGroupBox.Controls.Add(Me.Label12)
        Me.AADEA110SettingsGroupBox.Controls.Add(Me.DocsAADEA110_RoleComboBox)
        Me.AADEA110SettingsGroupBox.Controls.Add(Me.Label11)
        Me.AADEA110SettingsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AADEA110SettingsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.AADEA110SettingsGroupBox.Name = "AADEA110SettingsGroupBox"
        Me.AADEA110SettingsGroupBox.Size = New System.Drawing.Size(768, 282)
        Me.AADEA110SettingsGroupBox.TabIndex = 1
        Me.AADEA110SettingsGroupBox.TabStop = False
        Me.AADEA110SettingsGroupBox.Text = "Επιλογές χρήσης εντύπου"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 194)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(215, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Επεξηγήσεις:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADEA110_ExplainTextBox
        '
        Me.DocsAADEA110_ExplainTextBox.Location = New System.Drawing.Point(227, 191)
        Me.DocsAADEA110_ExplainTextBox.Multiline = True
        Me.DocsAADEA110_ExplainTextBox.Name = "DocsAADEA110_ExplainTextBox"
        Me.DocsAADEA110_ExplainTextBox.Size = New System.Drawing.Size(489, 69)
        Me.DocsAADEA110_ExplainTextBox.TabIndex = 11
        '
        'DocsAADEA110_ReasonOtherTextBox
        '
        Me.DocsAADEA110_ReasonOtherTextBox.Location = New System.Drawing.Point(227, 105)
        Me.DocsAADEA110_ReasonOtherTextBox.Multiline = True
        Me.DocsAADEA110_ReasonOtherTextBox.Name = "DocsAADEA110_ReasonOtherTextBox"
        Me.DocsAADEA110_ReasonOtherTextBox.Size = New System.Drawing.Size(489, 69)
        Me.DocsAADEA110_ReasonOtherTextBox.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(0, 105)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(215, 16)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Άλλη αιτία:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADEA110_ReasonComboBox
        '
        Me.DocsAADEA110_ReasonComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DocsAADEA110_ReasonComboBox.FormattingEnabled = True
        Me.DocsAADEA110_ReasonComboBox.Items.AddRange(New Object() {"Επανεκτύπωση Βεβαίωσης Μητρώου", "Ένταξη στο Ειδικό Καθεστώς Αγροτών", "Απένταξη από το Ειδικό Καθεστώς Αγροτών", "Άλλο αίτημα"})
        Me.DocsAADEA110_ReasonComboBox.Location = New System.Drawing.Point(227, 66)
        Me.DocsAADEA110_ReasonComboBox.Name = "DocsAADEA110_ReasonComboBox"
        Me.DocsAADEA110_ReasonComboBox.Size = New System.Drawing.Size(489, 24)
        Me.DocsAADEA110_ReasonComboBox.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 69)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(215, 16)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Αιτία έκδοσης:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADEA110_RoleComboBox
        '
        Me.DocsAADEA110_RoleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DocsAADEA110_RoleComboBox.FormattingEnabled = True
        Me.DocsAADEA110_RoleComboBox.Items.AddRange(New Object() {"Φυσικό πρόσωπο", "Νομικό πρόσωπο ή Νομική οντότητα", "Υπό ίδρυση επιχείρηση"})
        Me.DocsAADEA110_RoleComboBox.Location = New System.Drawing.Point(227, 30)
        Me.DocsAADEA110_RoleComboBox.Name = "DocsAADEA110_RoleComboBox"
        Me.DocsAADEA110_RoleComboBox.Size = New System.Drawing.Size(489, 24)
        Me.DocsAADEA110_RoleComboBox.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(215, 16)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Ιδιότητα φορολογούμενου:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.AADEA010SettingsGroupBox)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(774, 505)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "ΑΑΔΕ Α010"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'AADEA010SettingsGroupBox
        '
        Me.AADEA010SettingsGroupBox.Controls.Add(Me.Label16)
        Me.AADEA010SettingsGroupBox.Controls.Add(Me.DocsAADEA010_AttachmentsTextBox)
        Me.AADEA010SettingsGroupBox.Controls.Add(Me.DocsAADEA010_RequestTextBox)
        Me.AADEA010SettingsGroupBox.Controls.Add(Me.Label17)
        Me.AADEA010SettingsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AADEA010SettingsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.AADEA010SettingsGroupBox.Name = "AADEA010SettingsGroupBox"
        Me.AADEA010SettingsGroupBox.Size = New System.Drawing.Size(768, 204)
        Me.AADEA010SettingsGroupBox.TabIndex = 2
        Me.AADEA010SettingsGroupBox.TabStop = False
        Me.AADEA010SettingsGroupBox.Text = "Επιλογές χρήσης εντύπου"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(215, 16)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Συνημμένα:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADEA010_AttachmentsTextBox
        '
        Me.DocsAADEA010_AttachmentsTextBox.Location = New System.Drawing.Point(227, 109)
        Me.DocsAADEA010_AttachmentsTextBox.Multiline = True
        Me.DocsAADEA010_AttachmentsTextBox.Name = "DocsAADEA010_AttachmentsTextBox"
        Me.DocsAADEA010_AttachmentsTextBox.Size = New System.Drawing.Size(489, 69)
        Me.DocsAADEA010_AttachmentsTextBox.TabIndex = 11
        '
        'DocsAADEA010_RequestTextBox
        '
        Me.DocsAADEA010_RequestTextBox.Location = New System.Drawing.Point(227, 24)
        Me.DocsAADEA010_RequestTextBox.Multiline = True
        Me.DocsAADEA010_RequestTextBox.Name = "DocsAADEA010_RequestTextBox"
        Me.DocsAADEA010_RequestTextBox.Size = New System.Drawing.Size(489, 69)
        Me.DocsAADEA010_RequestTextBox.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(215, 16)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Αίτημα:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage8
        '
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Controls.Add(Me.DocsAADED211_KADGroupBox)
        Me.TabPage8.Controls.Add(Me.DocsAADED211_MeliGroupBox)
        Me.TabPage8.Controls.Add(Me.DocsAADED211_EkproswpoiGroupBox)
        Me.TabPage8.Controls.Add(Me.AADED211SettingsGroupBox)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(774, 505)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "ΑΑΔΕ Δ211"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'DocsAADED211_KADGroupBox
        '
        Me.DocsAADED211_KADGroupBox.Controls.Add(Me.DocsAADED211_KADListView)
        Me.DocsAADED211_KADGroupBox.Controls.Add(Me.ToolStrip9)
        Me.DocsAADED211_KADGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DocsAADED211_KADGroupBox.Location = New System.Drawing.Point(3, 656)
        Me.DocsAADED211_KADGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DocsAADED211_KADGroupBox.Name = "DocsAADED211_KADGroupBox"
        Me.DocsAADED211_KADGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.DocsAADED211_KADGroupBox.Size = New System.Drawing.Size(747, 160)
        Me.DocsAADED211_KADGroupBox.TabIndex = 24
        Me.DocsAADED211_KADGroupBox.TabStop = False
        Me.DocsAADED211_KADGroupBox.Text = "ΚΑΔ"
        '
        'DocsAADED211_KADListView
        '
        Me.DocsAADED211_KADListView.CheckBoxes = True
        Me.DocsAADED211_KADListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.DocsAADED211_KADListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocsAADED211_KADListView.FullRowSelect = True
        Me.DocsAADED211_KADListView.GridLines = True
        Me.DocsAADED211_KADListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DocsAADED211_KADListView.HideSelection = False
        Me.DocsAADED211_KADListView.Location = New System.Drawing.Point(4, 46)
        Me.DocsAADED211_KADListView.Name = "DocsAADED211_KADListView"
        Me.DocsAADED211_KADListView.ShowItemToolTips = True
        Me.DocsAADED211_KADListView.Size = New System.Drawing.Size(739, 110)
        Me.DocsAADED211_KADListView.TabIndex = 6
        Me.DocsAADED211_KADListView.UseCompatibleStateImageBehavior = False
        Me.DocsAADED211_KADListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ΚΑΔ"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Περιγραφή"
        '
        'ToolStrip9
        '
        Me.ToolStrip9.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsAADED211_KADAddToolStripButton, Me.DocsAADED211_KADDeleteToolStripButton, Me.ToolStripSeparator2, Me.DocsAADED211_KADAddExistingToolStripButton, Me.DocsAADED211_KADAnazitisiToolStripLabel})
        Me.ToolStrip9.Location = New System.Drawing.Point(4, 19)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.Size = New System.Drawing.Size(739, 27)
        Me.ToolStrip9.TabIndex = 5
        Me.ToolStrip9.Text = "ToolStrip9"
        '
        'DocsAADED211_KADAddToolStripButton
        '
        Me.DocsAADED211_KADAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED211_KADAddToolStripButton.Image = My.Resources.Resources.add16
        Me.DocsAADED211_KADAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED211_KADAddToolStripButton.Name = "DocsAADED211_KADAddToolStripButton"
        Me.DocsAADED211_KADAddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADED211_KADAddToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED211_KADAddToolStripButton.ToolTipText = "Προσθήκη"
        '
        'DocsAADED211_KADDeleteToolStripButton
        '
        Me.DocsAADED211_KADDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED211_KADDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.DocsAADED211_KADDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED211_KADDeleteToolStripButton.Name = "DocsAADED211_KADDeleteToolStripButton"
        Me.DocsAADED211_KADDeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADED211_KADDeleteToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED211_KADDeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'DocsAADED211_KADAddExistingToolStripButton
        '
        Me.DocsAADED211_KADAddExistingToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED211_KADAddExistingToolStripButton.Image = My.Resources.Resources.copy16
        Me.DocsAADED211_KADAddExistingToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED211_KADAddExistingToolStripButton.Name = "DocsAADED211_KADAddExistingToolStripButton"
        Me.DocsAADED211_KADAddExistingToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADED211_KADAddExistingToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED211_KADAddExistingToolStripButton.ToolTipText = "Εισαγωγή από καρτέλα χρήστη"
        '
        'DocsAADED211_KADAnazitisiToolStripLabel
        '
        Me.DocsAADED211_KADAnazitisiToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DocsAADED211_KADAnazitisiToolStripLabel.IsLink = True
        Me.DocsAADED211_KADAnazitisiToolStripLabel.Name = "DocsAADED211_KADAnazitisiToolStripLabel"
        Me.DocsAADED211_KADAnazitisiToolStripLabel.Size = New System.Drawing.Size(119, 24)
        Me.DocsAADED211_KADAnazitisiToolStripLabel.Text = "Αναζήτηση ΚΑΔ"
        '
        'DocsAADED211_MeliGroupBox
        '
        Me.DocsAADED211_MeliGroupBox.Controls.Add(Me.DocsAADED211_MeliListView)
        Me.DocsAADED211_MeliGroupBox.Controls.Add(Me.ToolStrip8)
        Me.DocsAADED211_MeliGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DocsAADED211_MeliGroupBox.Location = New System.Drawing.Point(3, 496)
        Me.DocsAADED211_MeliGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DocsAADED211_MeliGroupBox.Name = "DocsAADED211_MeliGroupBox"
        Me.DocsAADED211_MeliGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.DocsAADED211_MeliGroupBox.Size = New System.Drawing.Size(747, 160)
        Me.DocsAADED211_MeliGroupBox.TabIndex = 23
        Me.DocsAADED211_MeliGroupBox.TabStop = False
        Me.DocsAADED211_MeliGroupBox.Text = "Μέλη"
        '
        'DocsAADED211_MeliListView
        '
        Me.DocsAADED211_MeliListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.DocsAADED211_MeliListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocsAADED211_MeliListView.FullRowSelect = True
        Me.DocsAADED211_MeliListView.GridLines = True
        Me.DocsAADED211_MeliListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DocsAADED211_MeliListView.HideSelection = False
        Me.DocsAADED211_MeliListView.Location = New System.Drawing.Point(4, 46)
        Me.DocsAADED211_MeliListView.Name = "DocsAADED211_MeliListView"
        Me.DocsAADED211_MeliListView.Size = New System.Drawing.Size(739, 110)
        Me.DocsAADED211_MeliListView.TabIndex = 7
        Me.DocsAADED211_MeliListView.UseCompatibleStateImageBehavior = False
        Me.DocsAADED211_MeliListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ΑΦΜ"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Ονοματεπώνυμο"
        '
        'ToolStrip8
        '
        Me.ToolStrip8.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsAADED211_MeliAddToolStripButton, Me.DocsAADED211_MeliDeleteToolStripButton})
        Me.ToolStrip8.Location = New System.Drawing.Point(4, 19)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(739, 27)
        Me.ToolStrip8.TabIndex = 5
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'DocsAADED211_MeliAddToolStripButton
        '
        Me.DocsAADED211_MeliAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED211_MeliAddToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.DocsAADED211_MeliAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED211_MeliAddToolStripButton.Name = "DocsAADED211_MeliAddToolStripButton"
        Me.DocsAADED211_MeliAddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADED211_MeliAddToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED211_MeliAddToolStripButton.ToolTipText = "Επιλογή πελάτη"
        '
        'DocsAADED211_MeliDeleteToolStripButton
        '
        Me.DocsAADED211_MeliDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED211_MeliDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.DocsAADED211_MeliDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED211_MeliDeleteToolStripButton.Name = "DocsAADED211_MeliDeleteToolStripButton"
        Me.DocsAADED211_MeliDeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.DocsAADED211_MeliDeleteToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED211_MeliDeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'DocsAADED211_EkproswpoiGroupBox
        '
        Me.DocsAADED211_EkproswpoiGroupBox.Controls.Add(Me.DocsAADED211_EkproswpoiListView)
        Me.DocsAADED211_EkproswpoiGroupBox.Controls.Add(Me.ToolStrip7)
        Me.DocsAADED211_EkproswpoiGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DocsAADED211_EkproswpoiGroupBox.Location = New System.Drawing.Point(3, 336)
        Me.DocsAADED211_EkproswpoiGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DocsAADED211_EkproswpoiGroupBox.Name = "DocsAADED211_EkproswpoiGroupBox"
        Me.DocsAADED211_EkproswpoiGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.DocsAADED211_EkproswpoiGroupBox.Size = New System.Drawing.Size(747, 160)
        Me.DocsAADED211_EkproswpoiGroupBox.TabIndex = 22
        Me.DocsAADED211_EkproswpoiGroupBox.TabStop = False
        Me.DocsAADED211_EkproswpoiGroupBox.Text = "Εκπρόσωποι"
        '
        'DocsAADED211_EkproswpoiListView
        '
        Me.DocsAADED211_EkproswpoiListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader9})
        Me.DocsAADED211_EkproswpoiListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocsAADED211_EkproswpoiListView.FullRowSelect = True
        Me.DocsAADED211_EkproswpoiListView.GridLines = True
        Me.DocsAADED211_EkproswpoiListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DocsAADED211_EkproswpoiListView.HideSelection = False
        Me.DocsAADED211_EkproswpoiListView.Location = New System.Drawing.Point(4, 47)
        Me.DocsAADED211_EkproswpoiListView.Name = "DocsAADED211_EkproswpoiListView"
        Me.DocsAADED211_EkproswpoiListView.Size = New System.Drawing.Size(739, 109)
        Me.DocsAADED211_EkproswpoiListView.TabIndex = 6
        Me.DocsAADED211_EkproswpoiListView.UseCompatibleStateImageBehavior = False
        Me.DocsAADED211_EkproswpoiListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ΑΦΜ"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Ονοματεπώνυμο"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Είδος σχέσης"
        '
        'ToolStrip7
        '
        Me.ToolStrip7.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocsAADED211_EkproswpoiAddToolStripButton, Me.DocsAADED211_EkproswpoiDeleteToolStripButton, Me.ToolStripSeparator3, Me.DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox, Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton})
        Me.ToolStrip7.Location = New System.Drawing.Point(4, 19)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(739, 28)
        Me.ToolStrip7.TabIndex = 5
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'DocsAADED211_EkproswpoiAddToolStripButton
        '
        Me.DocsAADED211_EkproswpoiAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED211_EkproswpoiAddToolStripButton.Image = My.Resources.Resources.copyuser32
        Me.DocsAADED211_EkproswpoiAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED211_EkproswpoiAddToolStripButton.Name = "DocsAADED211_EkproswpoiAddToolStripButton"
        Me.DocsAADED211_EkproswpoiAddToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.DocsAADED211_EkproswpoiAddToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED211_EkproswpoiAddToolStripButton.ToolTipText = "Επιλογή πελάτη"
        '
        'DocsAADED211_EkproswpoiDeleteToolStripButton
        '
        Me.DocsAADED211_EkproswpoiDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED211_EkproswpoiDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.DocsAADED211_EkproswpoiDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED211_EkproswpoiDeleteToolStripButton.Name = "DocsAADED211_EkproswpoiDeleteToolStripButton"
        Me.DocsAADED211_EkproswpoiDeleteToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.DocsAADED211_EkproswpoiDeleteToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED211_EkproswpoiDeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 28)
        '
        'DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox
        '
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.Items.AddRange(New Object() {"ΓΙΑ ΕΠΙΧΕΙΡΗΣΗ", "---", "Α ΑΝΤΙΠΡΟΕΔΡΟΣ", "ΕΝΤΕΤΑΛΜΕΝΟΣ ΣΥΜΒΟΥΛΟΣ AE", "ΑΝΑΓΚΑΣΤΙΚΟΣ ΔΙΑΧΕΙΡΙΣΤΗΣ", "ΕΠΟΠΤΗΣ ΑΣΦΑΛΙΣΤΙΚΗΣ ΕΚΚΑΘΑΡΙΣΗΣ", "ΑΝΑΠΛΗΡ ΔΙΕΥΘΥΝΩΝ ΣΥΜΒΟΥΛΟΣ-ΕΚΤΕΛΕΣΤΙΚΟ", "ΙΔΡΥΤΗΣ", "ΑΝΑΠΛΗΡΩΜΑΤΙΚΟ ΜΕΛΟΣ ΔΣ", "ΚΗΔΕΜΟΝΑΣ ΣΧΟΛΑΖΟΥΣΑΣ ΕΠΙΤΗΔΕΥΜΑΤΙΑ", "ΑΝΑΠΛΗΡΩΜΑΤΙΚΟΣ ΣΥΜΒΟΥΛΟΣ ΑΕ", "ΜΕΛΟΣ", "ΑΝΑΠΛΗΡΩΤΗΣ ΔΙΕΥΘΥΝΩΝ ΣΥΜΒΟΥΛΟΣ", "ΜΗ ΕΚΤΕΛΕΣΤΙΚΟ ΜΕΛΟΣ", "ΑΝΑΠΛΗΡΩΤΗΣ ΠΡΟΕΔΡΟΣ", "ΝΟΜΙΜΟΣ ΕΚΠΡΟΣΩΠΟΣ", "ΑΝΕΞΑΡΤΗΤΟ ΜΗ ΕΚΤΕΛΕΣΤΙΚΟ ΜΕΛΟΣ", "ΠΡΟΕΔΡΟΣ Δ.Σ", "ΑΝΤΙΠΡΟΕΔΡΟΣ Δ.Σ", "ΠΡΟΕΔΡΟΣ ΕΚΤΕΛΕΣΤΙΚΟ ΜΕΛΟΣ", "ΑΝΤΙΠΡΟΕΔΡΟΣ ΚΑΙ ΑΝΑΠΛΗΡ ΔΙΕΥΘ ΣΥΜΒΟΥΛΟΣ", "ΠΡΟΕΔΡΟΣ ΚΑΙ ΔΙΕΥΘΥΝΩΝ ΣΥΜΒΟΥΛΟΣ", "ΑΝΤΙΠΡΟΕΔΡΟΣ ΚΑΙ ΔΙΕΥΘΥΝΩΝ ΣΥΜΒΟΥΛΟΣ", "ΠΡΟΕΔΡΟΣ ΚΙ ΑΝΑΠΛ/ΤΗΣ ΔΙΕΥ/ΝΩΝ ΣΥΜΒΟΥΛΟΣ", "ΑΝΤΙΠΡΟΕΔΡΟΣ ΚΑΙ ΕΝΕΤΕΤΑΛΜΕΝΟΣ ΣΥΜΒΟΥΛΟΣ", "ΠΡΟΕΔΡΟΣ ΜΗ ΕΚΤΕΛΕΣΤΙΚΟ ΜΕΛΟΣ", "ΑΝΤΙΠΡΟΕΔΡΟΣ ΜΗ ΕΚΤΕΛΕΣΤΙΚΟ ΜΕΛΟΣ", "ΠΡΟΕΔΡΟΣ ΣΥΝΕΤΑΙΡΙΣΜΟΥ", "ΑΝΤΙΠΡΟΕΔΡΟΣ ΣΥΝΕΤΑΙΡΙΣΜΟΥ", "ΠΡΟΣΩΡΙΝΟ ΜΕΛΟΣ", "ΑΝΤΙΠΡΟΕΔΡΟΣ,ΑΝΕΞΑΡΤΗΤΟ ΜΗ ΕΚΤ/ΚΟ ΜΕΛΟΣ", "ΠΡΟΣΩΡΙΝΟΣ ΑΝΤΙΠΡΟΕΔΡΟΣ", "ΑΣΚΩΝ ΕΠΙΜΕΛΕΙΑ ΑΝΗΛΙΚΟΥ ΕΠΙΤΗΔΕΥΜΑΤΙΑ", "ΠΡΟΣΩΡΙΝΟΣ ΔΙΑΧΕΙΡΙΣΤΗΣ", "ΑΣΦΑΛΙΣΤΙΚΟΣ ΕΚΚΑΘΑΡΙΣΤΗΣ", "ΠΡΟΣΩΡΙΝΟΣ ΔΙΕΥΘΥΝΩΝ ΣΥΜΒΟΥΛΟΣ", "Β ΑΝΤΙΠΡΟΕΔΡΟΣ", "ΠΡΟΣΩΡΙΝΟΣ ΕΠΙΤΡΟΠΟΣ", "Γ ΑΝΤΙΠΡΟΕΔΡΟΣ", "ΠΡΟΣΩΡΙΝΟΣ ΠΡΟΕΔΡΟΣ", "ΓΕΝ.ΓΡΑΜΜΑΤΕΑΣ ΣΥΝΕΤΑΙΡΙΣΜΟΥ", "ΣΥΜΒΟΥΛΟΣ-ΔΙΑΧΕΙΡΙΣΤΗΣ", "ΓΡΑΜΜΑΤΕΑΣ", "ΣΥΝΔΙΚΟΣ ΠΤΩΧΕΥΣΗΣ", "ΟΙ ΣΧΕΣΕΙΣ ΑΥΤΟΥ ΤΟΥ ΠΙΝΑΚΑ ΑΦΟΡΟΥΝ", "ΣΕ ΣΥΣΧΕΤΙΣΗ ΕΠΙΧΕΙΡΗΣΕΩΝ", "Δ ΑΝΤΙΠΡΟΕΔΡΟΣ", "ΤΑΜΙΑΣ", "ΔΙΑΧΕΙΡΙΣΤΗΣ", "ΤΑΜΙΑΣ ΣΥΝΕΤΑΙΡΙΣΜΟΥ", "ΔΙΑΧΕΙΡΙΣΤΗΣ ΠΟΛΥΚΑΤΟΙΚΙΑΣ Ή ΚΤΙΡΙΟΥ", "ΦΟΡΟΛΟΓΙΚΟΣ ΑΝΤΙΠΡΟΣΩΠΟΣ ΕΝΤΟΛΕΑ ΜΗ ΦΠ", "ΔΙΕΥΘΥΝΤΗΣ", "ΦΟΡΟΛΟΓΙΚΟΣ ΑΝΤΙΠΡΟΣΩΠΟΣ ΕΝΤΟΛΕΑ ΦΠ", "ΔΙΕΥΘΥΝΩΝ ΕΚΤΕΛΕΣΤΙΚΟ ΜΕΛΟΣ", "ΦΟΡΟΛΟΓΙΚΟΣ ΕΚΠΡΟΣΩΠΟΣ ΑΡΘΡ 8 ΚΦΔ", "ΔΙΕΥΘΥΝΩΝ ΣΥΜΒΟΥΛΟΣ", "ΕΙΔΙΚΟΣ ΔΙΑΧΕΙΡΙΣΤΗΣ ΑΡΘ.68 Ν.4307/2014", "ΕΙΔΙΚΟΣ ΕΚΚΑΘΑΡΙΣΤΗΣ", "ΕΚΚΑΘΑΡΙΣΤΗΣ", "ΕΚΚΑΘΑΡΙΣΤΗΣ ΔΙΑΘΗΚΗΣ", "ΕΚΠΡΟΣΩΠΟΣ ΕΝΤΟΛΕΑ ΕΕ", "", "ΓΙΑ ΦΥΣΙΚΟ ΠΡΟΣΩΠΟ", "---", "", "ΑΣΚΩΝ ΓΟΝΙΚΗ ΜΕΡΙΜΝΑ", "ΑΣΚΩΝ ΕΠΙΜΕΛΕΙΑ", "ΔΙΚΑΣΤΙΚΟΣ ΣΥΜΠΑΡΑΣΤΑΤΗΣ", "ΕΓΓΥΗΤΗΣ", "ΕΓΓΥΤΕΡΟΣ ΣΥΓΓΕΝΗΣ", "ΕΚΚΑΘΑΡΙΣΤΗΣ ΔΙΑΘΗΚΗΣ", "ΕΚΚΑΘΑΡΙΣΤΗΣ ΦΥΣΙΚΟΥ ΠΡΟΣΩΠΟΥ", "ΕΚΠΡΟΣΩΠΟΣ", "ΕΚΤΕΛΕΣΤΗΣ ΔΙΑΘΗΚΗΣ", "ΕΠΙΤΡΟΠΟΣ ΑΣΥΝΟΔΕΥΤΟΥ ΑΝΗΛΙΚΟΥ", "ΕΡΓΟΔΟΤΗΣ ΕΠΟΧΙΑΚΟΥ ΕΡΓΑΤΗ", "ΚΗΔΕΜΟΝΑΣ", "ΚΗΔΕΜΟΝΑΣ ΣΧΟΛΑΖΟΥΣΑΣ", "ΚΛΗΡΟΝΟΜΟΣ", "ΜΕΣΕΓΓΥΟΥΧΟΣ", "ΠΛΗΡΕΞΟΥΣΙΟΣ", "ΠΡΟΣΩΡΙΝΟΣ ΕΠΙΤΡΟΠΟΣ ΑΝΗΛΙΚΟΥ", "ΣΥΝΔΙΚΟΣ ΠΤΩΧΕΥΣΗΣ", "ΦΟΡΟΛΟΓΙΚΟΣ ΕΚΠΡΟΣΩΠΟΣ ΑΡΘΡ 8 ΚΦΔ", "", "ΣΥΣΧΕΤΙΣΗ ΕΠΙΧΕΙΡΗΣΕΩΝ", "---", "ΔΙΑΣΠΑΣΗ", "ΔΙΑΣΠΑΣΗ ΑΕ Ν 2166/93", "ΕΙΣΦΟΡΑ ΣΕ ΙΔΡΥΟΜΕΝΟ ΜΗ ΦΠ", "ΕΙΣΦΟΡΑ ΣΕ ΥΦΙΣΤΑΜΕΝΟ ΜΗ ΦΠ", "ΕΠΑΧΘΗΣ ΑΙΤΙΑ", "ΚΛΗΡΟΝΟΜΟΥΜΕΝΟΣ", "ΜΕΤΑΤΡΟΠΗ", "ΜΕΤΑΤΡΟΠΗ Ν 2166/93", "ΣΥΓΧΩΝΕΥΣΗ", "ΣΥΓΧΩΝΕΥΣΗ Ν 2166/93", "ΧΑΡΙΣΤΙΚΗ ΑΙΤΙΑ"})
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.Name = "DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox"
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.Size = New System.Drawing.Size(400, 28)
        '
        'DocsAADED211_EkproswpoiEidosSxesisToolStripButton
        '
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton.Image = My.Resources.Resources.ok16
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton.Name = "DocsAADED211_EkproswpoiEidosSxesisToolStripButton"
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton.Text = "ToolStripButton1"
        Me.DocsAADED211_EkproswpoiEidosSxesisToolStripButton.ToolTipText = "Εισαγωγή είδου σχέσης σε επιλεγμένες εγγραφές"
        '
        'AADED211SettingsGroupBox
        '
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_KatastasiEpixeirisisComboBox)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.Label24)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_EidosEgatastasisComboBox)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.Label23)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_AitiaDiakopisComboBox)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.Label22)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_FillEdraCheckBox)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_FillEpikoinwniaCheckBox)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_AitiaMetavolisComboBox)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.Label21)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_ProeleusiEnarxisComboBox)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.Label19)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.Label18)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_MorfiMiFysikouComboBox)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.Label20)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_DilwsiDateTimePicker)
        Me.AADED211SettingsGroupBox.Controls.Add(Me.DocsAADED211_IsFysikoProswpoCheckBox)
        Me.AADED211SettingsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AADED211SettingsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.AADED211SettingsGroupBox.Name = "AADED211SettingsGroupBox"
        Me.AADED211SettingsGroupBox.Size = New System.Drawing.Size(747, 333)
        Me.AADED211SettingsGroupBox.TabIndex = 1
        Me.AADED211SettingsGroupBox.TabStop = False
        Me.AADED211SettingsGroupBox.Text = "Επιλογές χρήσης εντύπου"
        '
        'DocsAADED211_KatastasiEpixeirisisComboBox
        '
        Me.DocsAADED211_KatastasiEpixeirisisComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED211_KatastasiEpixeirisisComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED211_KatastasiEpixeirisisComboBox.FormattingEnabled = True
        Me.DocsAADED211_KatastasiEpixeirisisComboBox.Items.AddRange(New Object() {"ΑΔΡΑΝΕΙΑ", "ΑΝ 89/67 ΕΚΚΑΘΑΡΙΣΗ", "ΑΝΑΓΚΑΣΤΙΚΗ ΔΙΑΧΕΙΡΙΣΗ", "ΑΝΑΓΚΑΣΤΙΚΗ ΕΚΚΑΘΑΡΙΣΗ", "ΑΝΑΚΛΗΣΗ ΑΔΕΙΑΣ ΑΕ", "ΑΠΟΧΩΡΗΣΗ ΜΕΛΩΝ Ν.4072/12", "ΑΣΦΑΛΙΣΤΙΚΗ ΕΚΚΑΘΑΡΙΣΗ", "ΔΙΑΣΠΑΣΗ", "ΔΙΑΣΠΑΣΗ ΑΕ Ν 2166/93", "ΕΙΔΙΚΗ ΔΙΑΧΕΙΡΙΣΗ ΑΡΘ.68 Ν.4307/2014", "ΕΙΔΙΚΗ ΕΚΚΑΘΑΡΙΣΗ", "ΕΚΚΑΘΑΡΙΣΗ", "ΕΝΕΡΓΗ", "ΚΛΗΡΟΝΟΜΙΑ ΥΠΟ ΕΚΚΑΘΑΡΙΣΗ", "ΜΕΤΑΤΡΟΠΗ", "ΜΕΤΑΤΡΟΠΗ Ν 2166/93", "ΠΤΩΧΕΥΣΗ", "ΣΥΓΧΩΝΕΥΣΗ", "ΣΥΓΧΩΝΕΥΣΗ Ν 2166/93", "ΣΧΟΛΑΖΟΥΣΑ ΚΛΗΡΟΝΟΜΙΑ"})
        Me.DocsAADED211_KatastasiEpixeirisisComboBox.Location = New System.Drawing.Point(236, 154)
        Me.DocsAADED211_KatastasiEpixeirisisComboBox.Name = "DocsAADED211_KatastasiEpixeirisisComboBox"
        Me.DocsAADED211_KatastasiEpixeirisisComboBox.Size = New System.Drawing.Size(489, 24)
        Me.DocsAADED211_KatastasiEpixeirisisComboBox.TabIndex = 4
        Me.DocsToolTip.SetToolTip(Me.DocsAADED211_KatastasiEpixeirisisComboBox, "Σε περίπτωση Μεταβολής αναγράφετε την Κατάσταση Επιχείρησης όπως αυτή αναφέρεται " &
        "στην οικεία Ανακοίνωση του ΓΕΜΗ ή της Υπηρεσίας που επικύρωσε την τροποποίηση το" &
        "υ καταστατικού.")
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(15, 157)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(215, 16)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Κατάσταση επιχείρησης:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADED211_EidosEgatastasisComboBox
        '
        Me.DocsAADED211_EidosEgatastasisComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED211_EidosEgatastasisComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED211_EidosEgatastasisComboBox.FormattingEnabled = True
        Me.DocsAADED211_EidosEgatastasisComboBox.Items.AddRange(New Object() {"ΑΓΡΟΤΙΚΗ ΕΚΜΕΤΑΛΛΕΥΣΗ", "ΕΝΟΙΚΙΑΖΟΜΕΝΑ ΕΠΙΠΛΩΜΕΝΑ ΔΩΜΑΤΙΑ ΕΩΣ ΕΠΤΑ", "ΜΕΤΑΛΛΕΙΟ", "ΑΚΙΝΗΤΟ ΑΡΘΡΟΥ 6 ΚΩΔΙΚΑ ΦΠΑ", "ΕΡΓΑΣΤΗΡΙΟ", "ΟΡΥΧΕΙΟ", "ΑΛΥΚΗ", "ΕΡΓΟΣΤΑΣΙΟ", "ΥΠΑΙΘΡΙΟ ΕΜΠΟΡΙΟ", "ΑΠΟΘΗΚΗ", "ΕΡΓΟΤΑΞΙΟ", "ΥΠΗΡΕΣΙΑ", "ΑΥΤΟΚΙΝΗΤΟΤΡΑΠΕΖΑ", "ΚΕΦΑΛΑΙΟ ΑΥΤΟΤΕΛΟΥΣ ΔΙΑΧΕΙΡΙΣΗΣ", "ΥΠΟ ΑΝΑΣΤΟΛΗ ΑΚΙΝΗΤΟ ΤΟΥ ΑΡΘΡΟΥ 6 ΤΟΥ ΚΩΔΙΚΑ ΦΠΑ", "ΓΡΑΦΕΙΟ", "ΚΙΝΗΤΟ ΚΑΤΑΣΤΗΜΑ", "ΥΠΟ ΚΑΤΑΣΚΕΥΗ ΕΓΚΑΤΑΣΤΑΣΗ ΕΣΩΤΕΡΙΚΟΥ", "ΕΓΚΑΤ ΨΥΧΑΓΩΓΙΚΩΝ, ΠΟΛΙΤΙΣΤΙΚΩΝ, ΑΘΛΗΤΙΚΩΝ ΔΡΑΣΤΗΡΙΟΤΗΤΩΝ", "ΚΛΗΡΟΔΟΤΗΜΑ", "ΥΠΟΚΑΤΑΣΤΗΜΑ", "ΕΚΘΕΣΗ ΜΟΝΙΜΗ", "ΛΑΤΟΜΕΙΟ", "ΦΟΡΟΛΟΓΙΚΗ ΑΠΟΘΗΚΗ", "ΕΚΘΕΣΗ ΠΡΟΣΩΡΙΝΗ", "ΛΟΓΙΣΤΗΡΙΟ", "ΧΩΡΟΣ ΣΥΓΚΕΝΤΡΩΣΗΣ, ΕΠΕΞΕΡΓΑΣΙΑΣ, ΣΥΣΚΕΥΑΣΙΑΣ ΑΓΑΘΩΝ"})
        Me.DocsAADED211_EidosEgatastasisComboBox.Location = New System.Drawing.Point(236, 184)
        Me.DocsAADED211_EidosEgatastasisComboBox.Name = "DocsAADED211_EidosEgatastasisComboBox"
        Me.DocsAADED211_EidosEgatastasisComboBox.Size = New System.Drawing.Size(489, 24)
        Me.DocsAADED211_EidosEgatastasisComboBox.TabIndex = 5
        Me.DocsToolTip.SetToolTip(Me.DocsAADED211_EidosEgatastasisComboBox, "Συμπληρώστε το πεδίο αν θέλετε να κάνετε έναρξη ή τροποποίηση υποκαταστήματος.")
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(15, 187)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(215, 16)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Είδος εγκατάστασης εσωτερικού:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADED211_AitiaDiakopisComboBox
        '
        Me.DocsAADED211_AitiaDiakopisComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED211_AitiaDiakopisComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED211_AitiaDiakopisComboBox.FormattingEnabled = True
        Me.DocsAADED211_AitiaDiakopisComboBox.Items.AddRange(New Object() {"ΠΑΥΣΗ ΕΡΓΑΣΙΩΝ", "ΔΙΑΣΠΑΣΗ", "ΣΥΝΤΑΞΙΟΔΟΤΗΣΗ", "ΟΛΟΚΛΗΡΩΣΗ ΙΔΡΥΣΗΣ", "ΜΗ ΟΛΟΚΛΗΡΩΣΗ ΙΔΡΥΣΗΣ", "ΟΛΟΚΛΗΡΩΣΗ ΕΚΚΑΘΑΡΙΣΗΣ ΑΠΟ ΕΠΑΝΑΦΟΡΑ", "ΟΡΙΣΤΙΚΟΠΟΙΗΣΗ ΜΕΤΑΣΧΗΜΑΤΙΣΜΟΥ Ν 2166/93", "ΧΑΡΙΣΤΙΚΗ ΑΙΤΙΑ", "ΕΠΑΧΘΗΣ ΑΙΤΙΑ", "ΘΑΝΑΤΟΣ", "ΜΕΤΑΤΡΟΠΗ", "ΣΥΓΧΩΝΕΥΣΗ"})
        Me.DocsAADED211_AitiaDiakopisComboBox.Location = New System.Drawing.Point(236, 214)
        Me.DocsAADED211_AitiaDiakopisComboBox.Name = "DocsAADED211_AitiaDiakopisComboBox"
        Me.DocsAADED211_AitiaDiakopisComboBox.Size = New System.Drawing.Size(489, 24)
        Me.DocsAADED211_AitiaDiakopisComboBox.TabIndex = 6
        Me.DocsToolTip.SetToolTip(Me.DocsAADED211_AitiaDiakopisComboBox, "Συμπληρώστε το πεδίο αν πρόκειται να κάνετε διακοπή όλης της επιχείρησης.")
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(15, 217)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(215, 16)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "Αιτία διακοπής:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADED211_FillEdraCheckBox
        '
        Me.DocsAADED211_FillEdraCheckBox.AutoSize = True
        Me.DocsAADED211_FillEdraCheckBox.Location = New System.Drawing.Point(18, 298)
        Me.DocsAADED211_FillEdraCheckBox.Name = "DocsAADED211_FillEdraCheckBox"
        Me.DocsAADED211_FillEdraCheckBox.Size = New System.Drawing.Size(215, 20)
        Me.DocsAADED211_FillEdraCheckBox.TabIndex = 9
        Me.DocsAADED211_FillEdraCheckBox.Text = "Συμπλήρωση διεύθυνσης έδρας"
        Me.DocsAADED211_FillEdraCheckBox.UseVisualStyleBackColor = True
        '
        'DocsAADED211_FillEpikoinwniaCheckBox
        '
        Me.DocsAADED211_FillEpikoinwniaCheckBox.AutoSize = True
        Me.DocsAADED211_FillEpikoinwniaCheckBox.Location = New System.Drawing.Point(18, 272)
        Me.DocsAADED211_FillEpikoinwniaCheckBox.Name = "DocsAADED211_FillEpikoinwniaCheckBox"
        Me.DocsAADED211_FillEpikoinwniaCheckBox.Size = New System.Drawing.Size(244, 20)
        Me.DocsAADED211_FillEpikoinwniaCheckBox.TabIndex = 8
        Me.DocsAADED211_FillEpikoinwniaCheckBox.Text = "Συμπλήρωση στοιχείων επικοινωνίας"
        Me.DocsAADED211_FillEpikoinwniaCheckBox.UseVisualStyleBackColor = True
        '
        'DocsAADED211_AitiaMetavolisComboBox
        '
        Me.DocsAADED211_AitiaMetavolisComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED211_AitiaMetavolisComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED211_AitiaMetavolisComboBox.FormattingEnabled = True
        Me.DocsAADED211_AitiaMetavolisComboBox.Items.AddRange(New Object() {"ΑΔΡΑΝΕΙΑ ΕΓΚΑΤ ΕΣΩΤ", "ΑΠΟΡΡΟΦΗΣΗ", "ΑΠΟΧΩΡΗΣΗ ΜΕΛΩΝ Ν.4072/12", "ΔΙΑΣΠΑΣΗ", "ΔΙΑΣΥΝΟΡΙΑΚΗ ΣΥΓΧΩΝΕΥΣΗ", "ΕΠΑΝΑΛΕΙΤΟΥΡΓΙΑ ΕΓΚΑΤΑΣΤΑΣΗΣ ΕΣΩΤΕΡΙΚΟΥ", "ΕΠΑΝΑΛΕΙΤΟΥΡΓΙΑ ΕΠΙΧΕΙΡΗΣΗΣ", "ΕΠΑΧΘΗΣ ΑΙΤΙΑ", "ΜΕΤΑΒΟΛΗ ΔΕΔΟΜΕΝΩΝ ΜΕΛΩΝ", "ΜΕΤΑΒΟΛΗ ΔΡΑΣΤΗΡΙΟΤΗΤΩΝ", "ΜΕΤΑΒΟΛΗ ΕΓΚΑΤ ΕΞΩΤ", "ΜΕΤΑΒΟΛΗ ΕΓΚΑΤ ΕΣΩΤ", "ΜΕΤΑΒΟΛΗ ΣΧΕΣΕΩΝ", "ΜΕΤΑΤΑΞΗ ΣΕ ΚΑΘΕΣΤΩΣ ΦΠΑ", "ΜΕΤΑΤΡΟΠΗ", "ΜΕΤΑΦΟΡΑ ΕΔΡΑΣ", "ΠΡΟΣ ΜΕΤΑΣΧΗΜΑΤΙΣΜΟ Ν 2166/93", "ΠΤΩΧΕΥΣΗ", "ΣΥΓΧΩΝΕΥΣΗ", "ΧΑΡΙΣΤΙΚΗ ΑΙΤΙΑ"})
        Me.DocsAADED211_AitiaMetavolisComboBox.Location = New System.Drawing.Point(236, 124)
        Me.DocsAADED211_AitiaMetavolisComboBox.Name = "DocsAADED211_AitiaMetavolisComboBox"
        Me.DocsAADED211_AitiaMetavolisComboBox.Size = New System.Drawing.Size(489, 24)
        Me.DocsAADED211_AitiaMetavolisComboBox.TabIndex = 3
        Me.DocsToolTip.SetToolTip(Me.DocsAADED211_AitiaMetavolisComboBox, "Αναγράφετε το είδος της Μεταβολής. Ενδεικτικά αλλαγή διεύθυνσης, προσθήκη δραστηρ" &
        "ιότητας κ.λπ.")
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(15, 127)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(215, 16)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Αιτία μεταβολής:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADED211_ProeleusiEnarxisComboBox
        '
        Me.DocsAADED211_ProeleusiEnarxisComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED211_ProeleusiEnarxisComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED211_ProeleusiEnarxisComboBox.FormattingEnabled = True
        Me.DocsAADED211_ProeleusiEnarxisComboBox.Items.AddRange(New Object() {"ΑΝΑΒΙΩΣΗ §2Β ΚΑΙ §3 ΑΡΘΡ 107 Ν4635/19", "ΑΝΑΒΙΩΣΗ §3 ΑΡΘΡ 107 Ν4635/19", "ΑΠΟ ΙΔΡΥΣΗ", "ΔΙΑΣΠΑΣΗ", "ΔΙΑΣΠΑΣΗ ΑΕ Ν 2166/93", "ΔΙΑΣΥΝΟΡΙΑΚΗ ΣΥΓΧΩΝΕΥΣΗ", "ΕΝΑΡΞΗ ΕΠΙΧΕΙΡΗΣΗΣ ΑΝΗΛΙΚΟΥ", "ΕΝΤΟΛΕΑΣ ΕΕ ΜΗ ΦΠ", "ΕΝΤΟΛΕΑΣ ΕΕ ΦΠ", "ΕΝΤΟΛΕΑΣ ΜΗ ΦΠ", "ΕΝΤΟΛΕΑΣ ΦΠ", "ΕΠΑΝΑΦΟΡΑ ΓΙΑ ΕΚΚΑΘΑΡΙΣΗ", "ΕΠΑΝΕΝΑΡΞΗ", "ΕΠΑΧΘΗΣ ΑΙΤΙΑ", "ΚΛΗΡΟΝΟΜΙΑ", "ΜΕΤΑΤΑΞΗ ΑΠΟ ΚΑΘΕΣΤΩΣ ΑΓΡΟΤΩΝ", "ΜΕΤΑΤΡΟΠΗ", "ΜΕΤΑΤΡΟΠΗ Ν 2166/93", "ΠΡΩΤΗ ΕΝΑΡΞΗ", "ΣΥΓΧΩΝΕΥΣΗ", "ΣΥΓΧΩΝΕΥΣΗ Ν 2166/93", "ΥΠΟ ΙΔΡΥΣΗ ΜΗ ΦΠ", "ΥΠΟ ΙΔΡΥΣΗ ΦΠ", "ΧΑΡΙΣΤΙΚΗ ΑΙΤΙΑ"})
        Me.DocsAADED211_ProeleusiEnarxisComboBox.Location = New System.Drawing.Point(236, 94)
        Me.DocsAADED211_ProeleusiEnarxisComboBox.Name = "DocsAADED211_ProeleusiEnarxisComboBox"
        Me.DocsAADED211_ProeleusiEnarxisComboBox.Size = New System.Drawing.Size(489, 24)
        Me.DocsAADED211_ProeleusiEnarxisComboBox.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(15, 97)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(215, 16)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Προέλευση έναρξης:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(15, 37)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(215, 16)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Ημερομηνία δήλωσης:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADED211_MorfiMiFysikouComboBox
        '
        Me.DocsAADED211_MorfiMiFysikouComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DocsAADED211_MorfiMiFysikouComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DocsAADED211_MorfiMiFysikouComboBox.FormattingEnabled = True
        Me.DocsAADED211_MorfiMiFysikouComboBox.Items.AddRange(New Object() {"AN 378/68 ΚΑΙ Ν 27/75 ΝΑΥΤΙΛΙΑΚΕΣ ΕΤΑΙΡ", "AN 89/67 ΑΛΛΟΔΑΠΕΣ ΕΤΑΙΡΙΕΣ", "AN 89/67 ΗΜΕΔΑΠΗ ΑΕ", "ΑΓΡΟΤΙΚΟΣ ΣΥΝΕΤΑΙΡΙΣΜΟΣ", "ΑΕ", "ΑΕ ΜΗ ΚΕΡΔΟΣΚΟΠΙΚΗ", "ΑΕ ΜΟΝΟΠΡΟΣΩΠΗ", "ΑΕ ΟΤΑ", "ΑΛΛΟΔ.ΕΤΑΙΡ.ΚΑΤΑΒΟΛΗΣ Η ΕΠΙΣΤΡΟΦΗΣ ΠΟΣΟΥ", "ΑΛΛΟΔ.ΕΤΑΙΡΙΑ ΜΕ ΣΥΜΒ.ΕΡΓΟΥ ΣΤΗΝ ΕΛΛΑΔΑ", "ΑΛΛΟΔΑΠΕΣ ΕΤΑΙΡΙΕΣ ΜΕΛΗ ΜΗ ΦΠ", "ΑΛΛΟΔΑΠΗ ΕΤΑΙΡΙΑ ΙΔΙΟΚΤΗΣΙΑΣ ΑΚΙΝΗΤΟΥ", "ΑΛΛΟΔΑΠΗ ΔΗΜΟΣΙΑ ΥΠΗΡΕΣΙΑ Ή ΝΠΔΔ", "ΑΛΛΟΔΑΠΟ Ν.Π.Ι.Δ. ΜΗ ΚΕΡΔΟΣΚΟΠΙΚΟ", "ΑΜΙΓΗΣ ΕΠΙΧΕΙΡΗΣΗ ΟΤΑ", "ΑΝ 89/67 ΗΜΕΔΑΠΗ ΕΕ", "ΑΝ 89/67 ΗΜΕΔΑΠΗ ΕΠΕ", "ΑΝ 89/67 ΗΜΕΔΑΠΗ ΕΠΕ ΜΟΝΟΠΡΟΣΩΠΗ", "ΑΝ 89/67 ΗΜΕΔΑΠΗ ΙΚΕ", "ΑΝ 89/67 ΗΜΕΔΑΠΗ ΜΟΝΟΠΡΟΣΩΠΗ ΙΚΕ", "ΑΝ 89/67 ΗΜΕΔΑΠΗ ΟΕ", "ΑΣΤΙΚΗ ΕΠΑΓΓ ΕΤΑΙΡ ΔΙΚΑΣΤΙΚΩΝ ΕΠΙΜΕΛΗΤΩΝ", "ΑΣΤΙΚΗ ΕΠΑΓΓΕΛΜ ΕΤΑΙΡΙΑ ΣΥΜΒΟΛΑΙΟΓΡΑΦΩΝ", "ΑΣΤΙΚΗ ΕΠΑΓΓΕΛΜΑΤΙΚΗ ΕΤΑΙΡΙΑ ΔΙΚΗΓΟΡΩΝ", "ΑΣΤΙΚΗ ΚΕΡΔΟΣΚΟΠΙΚΗ ΕΤΑΙΡΙΑ", "ΑΣΤΙΚΗ ΜΗ ΚΕΡΔΟΣΚΟΠΙΚΗ ΕΤΑΙΡΙΑ", "ΑΣΤΙΚΟΣ ΣΥΝΕΤΑΙΡΙΣΜΟΣ", "ΑΣΤΙΚΟΣ ΣΥΝΕΤΑΙΡΙΣΜΟΣ ΜΗ ΚΕΡΔΟΣΚΟΠΙΚΟΣ", "ΓΡΑΦΕΙΟ ΑΝΤΙΠΡΟΣΩΠΕΙΑΣ ΑΛΛΟΔΑΠΗΣ ΤΡΑΠΕΖΑ", "ΔΗΜΟΣΙΑ ΥΠΗΡΕΣΙΑ", "ΔΗΜΟΤΙΚΗ ΚΟΙΝΩΦΕΛΗΣ ΕΠΙΧΕΙΡΗΣΗ", "ΔΗΜΟΤΙΚΗ ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΕΠΙΧΕΙΡΗΣΗ", "ΔΙΑΧΕΙΡΙΣΗ ΠΟΛΥΚΑΤΟΙΚΙΑΣ Ή ΚΤΙΡΙΟΥ", "ΔΙΕΘΝΗΣ ΟΡΓΑΝΙΣΜΟΣ", "ΕΕ", "ΕΕ ΚΑΤΑ ΜΕΤΟΧΕΣ", "ΕΙΔΙΚΗ ΝΑΥΤΙΚΗ ΕΤΑΙΡΙΑ", "ΕΝΕΡΓΕΙΑΚΕΣ ΚΟΙΝΟΤΗΤΕΣ", "ΕΝΕΡΓΕΙΑΚΗ ΚΟΙΝΟΤΗΤΑ ΠΟΛΙΤΩΝ", "ΕΝΤΟΛΕΑΣ ΕΕ ΜΗ ΦΠ", "ΕΝΤΟΛΕΑΣ ΜΗ ΦΠ ΤΡΙΤΗΣ ΧΩΡΑΣ", "ΕΝΩΣΗ ΑΓΡΟΤΙΚΩΝ ΣΥΝΕΤΑΙΡΙΣΜΩΝ Ε.Α.Σ.", "ΕΝΩΣΗ ΑΣΤΙΚΩΝ ΣΥΝΕΤΑΙΡΙΣΜΩΝ", "ΕΠΕ", "ΕΠΕ ΜΟΝΟΠΡΟΣΩΠΗ", "ΕΠΙΤΡΟΠΗ ΕΡΑΝΩΝ", "ΕΤΑΙΡΙΑ Α.Ν. 89/67", "ΕΥΡΩΠΑΙΚΗ ΕΤΑΙΡΕΙΑ", "ΕΥΡΩΠΑΙΚΗ ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΕΤΑΙΡΕΙΑ", "ΕΥΡΩΠΑΙΚΟΣ ΟΜΙΛΟΣ ΟΙΚΟΝΟΜΙΚΟΥ ΣΚΟΠΟΥ", "ΙΔΙΩΤΙΚΗ ΚΕΦΑΛΑΙΟΥΧΙΚΗ ΕΤΑΙΡΕΙΑ", "ΙΔΡΥΜΑ", "ΙΜΕ ΕΠΕ", "ΙΜΕ ΕΠΕ ΜΟΝΟΠΡΟΣΩΠΗ", "ΚΕΝΤΡΙΚΗ ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΕΝΩΣΗ ΚΕ.Σ.Ε.", "ΚΟΙΝΟΠΡ.ΑΓΡΟΤΙΚΩΝ ΣΥΝΕΤΑΙΡ. ΟΡΓΑΝΩΣΕΩΝ", "ΚΟΙΝΟΠΡΑΞΙΑ", "ΚΟΙΝΟΤΗΤΑ ΑΝΑΝΕΩΣΙΜΗΣ ΕΝΕΡΓΕΙΑΣ", "ΚΟΙΝΟΤΙΚΗ ΚΟΙΝΩΦΕΛΗΣ ΕΠΙΧΕΙΡΗΣΗ", "ΚΟΙΝΟΤΙΚΗ ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΕΠΙΧΕΙΡΗΣΗ", "ΚΟΙΝ.Σ.ΕΠ ΚΟΙΝΩΝΙΚΗ ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΕΠΙΧ", "ΚΟΙΝΩΝΙΑ ΑΣΤΙΚΟΥ ΔΙΚΑΙΟΥ ΚΕΡΔΟΣΚΟΠΙΚΗ", "ΚΟΙΝΩΝΙΑ ΑΣΤΙΚΟΥ ΔΙΚΑΙΟΥ ΜΗ ΚΕΡΔΟΣΚΟΠ.", "ΚΟΙΝΩΝΙΑ ΚΛΗΡΟΝΟΜΩΝ", "ΚΟΙ.Σ.Π.Ε. ΚΟΙΝΩΝ ΣΥΝΕΤ/ΣΜΟΣ ΠΕΡ. ΕΥΘΥΝΗΣ", "ΜΟΝΟΠΡΟΣ ΙΔΙΩΤΙΚΗ ΚΕΦΑΛΑΙΟΥΧΙΚΗ ΕΤΑΙΡΕΙΑ", "ΝΑΥΤ ΕΤ ΑΝ378/68 ΚΑΙ Ν27/75 (ΑΡΘ25-ΠΑΡ1)", "ΝΑΥΤΙΚΗ ΕΤΑΙΡΙΑ Ν.959/79", "ΝΕΠΑ ΝΑΥΤΙΛ ΕΤΑΙΡ ΠΛΟΙΩΝ ΑΝΑΨΥΧ Ν3182/03", "ΝΕΠΑ ΝΑΥΤΙΛ ΕΤΑΙΡ ΠΛΟΙΩΝ ΑΝΑΨΥΧ Ν4926/22", "ΝΟΜΙΚΟ ΠΡΟΣΩΠΟ ΔΗΜΟΣΙΟΥ ΔΙΚΑΙΟΥ", "ΝΠΠΕ ΝΟΜΙΚΟ ΠΡΟΣΩΠΟ ΠΑΝΕΠ/ΚΗΣ ΕΚΠ/ΣΗΣ", "ΟΕ", "ΟΜΟΣΠΟΝΔΙΑ ΑΣΤΙΚΩΝ ΣΥΝΕΤΑΙΡΙΣΜΩΝ", "ΠΟΛΙΤΙΚΑ ΚΟΜΜΑΤΑ ΕΚΛΟΓΙΚΟΙ ΣΥΝΔΥΑΣΜΟΙ", "ΣΥΛΛΟΓΟΣ", "ΣΥΜΠΛΟΙΟΚΤΗΣΙΑ", "ΣΥΝΟΜΟΣΠΟΝΔΙΑ ΑΣΤΙΚΩΝ ΣΥΝΕΤΑΙΡΙΣΜΩΝ", "ΣΩΜΑΤΕΙΟ", "ΥΠΗΡ ΣΤΟΙΧΗΜ Κ ΠΑΙΓΝΙΩΝ ΜΕΣΩ ΔΙΑΔΙΚΤΥΟΥ", "ΥΠΟΚΑΤΑΣΤΗΜΑ ΑΛΛΟΔΑΠΗΣ ΕΤΑΙΡΙΑΣ", "ΥΠΟΚ/ΜΑ ΑΛΛΟΔ ΜΗ ΚΕΡΔΟ ΝΠ ΚΑΙ ΟΝΤΟΤΗΤΩΝ"})
        Me.DocsAADED211_MorfiMiFysikouComboBox.Location = New System.Drawing.Point(236, 64)
        Me.DocsAADED211_MorfiMiFysikouComboBox.Name = "DocsAADED211_MorfiMiFysikouComboBox"
        Me.DocsAADED211_MorfiMiFysikouComboBox.Size = New System.Drawing.Size(489, 24)
        Me.DocsAADED211_MorfiMiFysikouComboBox.TabIndex = 1
        Me.DocsToolTip.SetToolTip(Me.DocsAADED211_MorfiMiFysikouComboBox, "Αναγράφετε τη Μορφή του Μη ΦΠ όπως προκύπτει από το καταστατικό σύστασης ή τροπο" &
        "ποίησης..")
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(15, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(215, 16)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Μορφή  μη φυσικού προσώπου:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DocsAADED211_DilwsiDateTimePicker
        '
        Me.DocsAADED211_DilwsiDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DocsAADED211_DilwsiDateTimePicker.Location = New System.Drawing.Point(236, 32)
        Me.DocsAADED211_DilwsiDateTimePicker.Name = "DocsAADED211_DilwsiDateTimePicker"
        Me.DocsAADED211_DilwsiDateTimePicker.Size = New System.Drawing.Size(118, 22)
        Me.DocsAADED211_DilwsiDateTimePicker.TabIndex = 0
        Me.DocsToolTip.SetToolTip(Me.DocsAADED211_DilwsiDateTimePicker, "Ανάλογα με την ενέργεια στην οποία θα προβείτε,συμπληρώνετε την αντίστοιχη ημερομ" &
        "ηνία.")
        '
        'DocsAADED211_IsFysikoProswpoCheckBox
        '
        Me.DocsAADED211_IsFysikoProswpoCheckBox.AutoSize = True
        Me.DocsAADED211_IsFysikoProswpoCheckBox.Location = New System.Drawing.Point(18, 246)
        Me.DocsAADED211_IsFysikoProswpoCheckBox.Name = "DocsAADED211_IsFysikoProswpoCheckBox"
        Me.DocsAADED211_IsFysikoProswpoCheckBox.Size = New System.Drawing.Size(132, 20)
        Me.DocsAADED211_IsFysikoProswpoCheckBox.TabIndex = 7
        Me.DocsAADED211_IsFysikoProswpoCheckBox.Text = "Φυσικό πρόσωπο"
        Me.DocsToolTip.SetToolTip(Me.DocsAADED211_IsFysikoProswpoCheckBox, "Αν είναι επιλεγμένο, θα συμπληρωθούν τα πεδία Επώνυμο, Όνομα κτλ. Αν όχι, θα συμ" &
        "πληρωθεί το πεδίο Επωνυμία.")
        Me.DocsAADED211_IsFysikoProswpoCheckBox.UseVisualStyleBackColor = True
        '
        'DocsToolTip
        '
        Me.DocsToolTip.IsBalloon = True
        Me.DocsToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'DocumentsPDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.mytaxfriend5trans
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(782, 573)
        Me.Controls.Add(Me.DocsTabControl)
        Me.Controls.Add(Me.ToolStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "DocumentsPDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Έντυπα"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.EksousiodotisiDetailsGroupBox.ResumeLayout(False)
        Me.EksousiodotisiDetailsGroupBox.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.DocsTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.EksousiodotisiDetailsTextGroupBox.ResumeLayout(False)
        Me.EksousiodotisiDetailsTextGroupBox.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.YDDetailsTextGroupBox.ResumeLayout(False)
        Me.YDDetailsTextGroupBox.PerformLayout()
        Me.YDDetailsGroupBox.ResumeLayout(False)
        Me.YDDetailsGroupBox.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.ResumeLayout(False)
        Me.AADEEksousiodotisiDetailsOtherPersonGroupBox.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.AADEEksousiodotisiDetailsGroupBox.ResumeLayout(False)
        Me.AADEEksousiodotisiDetailsGroupBox.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.DocsAADED210_SxetizomenoiGroupBox.ResumeLayout(False)
        Me.DocsAADED210_SxetizomenoiGroupBox.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.AADED210SettingsGroupBox.ResumeLayout(False)
        Me.AADED210SettingsGroupBox.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.DocsAADEA110_RepresentantiveGroupBox.ResumeLayout(False)
        Me.DocsAADEA110_RepresentantiveGroupBox.PerformLayout()
        Me.DocsAADEA110_SelectRepresentativeToolStrip.ResumeLayout(False)
        Me.DocsAADEA110_SelectRepresentativeToolStrip.PerformLayout()
        Me.AADEA110SettingsGroupBox.ResumeLayout(False)
        Me.AADEA110SettingsGroupBox.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.AADEA010SettingsGroupBox.ResumeLayout(False)
        Me.AADEA010SettingsGroupBox.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.DocsAADED211_KADGroupBox.ResumeLayout(False)
        Me.DocsAADED211_KADGroupBox.PerformLayout()
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.DocsAADED211_MeliGroupBox.ResumeLayout(False)
        Me.DocsAADED211_MeliGroupBox.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.DocsAADED211_EkproswpoiGroupBox.ResumeLayout(False)
        Me.DocsAADED211_EkproswpoiGroupBox.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.AADED211SettingsGroupBox.ResumeLayout(False)
        Me.AADED211SettingsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
