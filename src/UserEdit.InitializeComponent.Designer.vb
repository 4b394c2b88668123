Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserEdit))
        Me.UserEditTabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.UserHmerominiaThanatouDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.ClearDeathDateButton = New System.Windows.Forms.Button
        Me.UserDisabledCheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.UserCategoriesCheckedListBox = New System.Windows.Forms.CheckedListBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.UserEducationTypeComboBox = New System.Windows.Forms.ComboBox
        Me.ClearEducationTypeButton = New System.Windows.Forms.Button
        Me.ClearFamilyStatusButton = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.UserFamilyStatusComboBox = New System.Windows.Forms.ComboBox
        Me.UserGenderComboBox = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.ClearGenderTypeButton = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.UserBankNameComboBox = New System.Windows.Forms.ComboBox
        Me.ClearBankNameButton = New System.Windows.Forms.Button
        Me.Label68 = New System.Windows.Forms.Label
        Me.UserIBANTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.UserKinitoTextBox = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.UserEmailTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.UserAMETextBox = New System.Windows.Forms.TextBox
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip
        Me.UseBasicInfo_GetAM_EFKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Label57 = New System.Windows.Forms.Label
        Me.UserAMIKATextBox = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.UserAMOAEETextBox = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.UserAMOAEDTextBox = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.UserAMOGATextBox = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.UserAMDIASTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.UserHmerominiaLiksisDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.ClearIDExpirationDateButton = New System.Windows.Forms.Button
        Me.GetAMKAButton = New System.Windows.Forms.Button
        Me.CreateTempAFMButton = New System.Windows.Forms.Button
        Me.UserPersonalNumberTextBox = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UserAFMTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.UserEponimoTextBox = New System.Windows.Forms.TextBox
        Me.Help_AFMPictureBox = New System.Windows.Forms.PictureBox
        Me.UserOnomaTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.UserEponimoPateraTextBox = New System.Windows.Forms.TextBox
        Me.UserOnomaPateraTextBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.UserEponimoMiterasTextBox = New System.Windows.Forms.TextBox
        Me.UserOnomaMiterasTextBox = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.UserToposGennisisTextBox = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.UserHmerominiaGennisisDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.UserADTTextBox = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.UserEkdousaArxiTextBox = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.UserHmerominiaEkdosisDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.ClearIDDateButton = New System.Windows.Forms.Button
        Me.UserEidosTautotitasComboBox = New System.Windows.Forms.ComboBox
        Me.ClearBirthDateButton = New System.Windows.Forms.Button
        Me.Label53 = New System.Windows.Forms.Label
        Me.UserDOYTextBox = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.UserAMKATextBox = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.UserBasicHomeDetailsGroupBox = New System.Windows.Forms.GroupBox
        Me.UserHomeIsSoulmateCheckBox = New System.Windows.Forms.CheckBox
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip
        Me.InsertHomeDetailsSoulmateToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.InsertHomeDetailsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ClearKatoikiaInfoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserKatoikiaStatheroCopyMobileButton = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Help_EletricityNumberPictureBox = New System.Windows.Forms.PictureBox
        Me.UserKatoikiaOdosTextBox = New System.Windows.Forms.TextBox
        Me.UserKatoikiaArithmosTextBox = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.UserHomeSizeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.UserKatoikiaPerioxiTextBox = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.UserKatoikiaTKTextBox = New System.Windows.Forms.TextBox
        Me.UserElectricityNumberTextBox = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.UserKatoikiaPoliTextBox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.UserKatoikiaStatheroTextBox = New System.Windows.Forms.TextBox
        Me.UserForeignerGroupBox = New System.Windows.Forms.GroupBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.UserKatoikiaEksoterikoAFMTextBox = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.UserKatoikiaEksoterikoPoliTextBox = New System.Windows.Forms.TextBox
        Me.UserKatoikiaEksoterikoXoraTextBox = New System.Windows.Forms.TextBox
        Me.UserRentalInfoGroupBox = New System.Windows.Forms.GroupBox
        Me.RentalInfoToolStrip = New System.Windows.Forms.ToolStrip
        Me.RentalGetFromAADEToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.RentalInfoGotoMisthotiriaToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RentalGetFromTextToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RentalClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Help_OwnerAFMPictureBox = New System.Windows.Forms.PictureBox
        Me.UserRentalInfo_NoRentCheckBox = New System.Windows.Forms.CheckBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.UserRentalInfo_OwnerAFMTextBox = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.ClearRentalContractExpireDateButton = New System.Windows.Forms.Button
        Me.UserRentalInfo_ContractExpireDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label46 = New System.Windows.Forms.Label
        Me.UserRentalInfo_ContractNumberTextBox = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.UserMineInfoGroupBox = New System.Windows.Forms.GroupBox
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip
        Me.MineGetE9PropertiesToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.MineClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserMineInfo_KAEKTextBox = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.UserMineInfo_ATAKTextBox = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.UserIsRentalCheckBox = New System.Windows.Forms.CheckBox
        Me.UserIsMineCheckBox = New System.Windows.Forms.CheckBox
        Me.UserKatoikiaEksoterikoCheckBox = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.UserWorkSelfGroupBox = New System.Windows.Forms.GroupBox
        Me.UserEpagelmaGEMIURLButton = New System.Windows.Forms.Button
        Me.Label99 = New System.Windows.Forms.Label
        Me.UserEpagelmaGEMINumberTextBox = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.UserEpagelmaGEMIEpimelitirioDescTextBox = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.UserEpagelmaGEMIEpimelitirioNumberTextBox = New System.Windows.Forms.TextBox
        Me.ClearFPAActiveButton = New System.Windows.Forms.Button
        Me.UserEpagelmaFPAComboBox = New System.Windows.Forms.ComboBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.UserEpagelmaNomikoDescrTextBox = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.UserEpagelmaTitleTextBox = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.UserEpagelmaDOYTextBox = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip
        Me.UserWorkSelf_AADEBusinessInfoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.UserWorkSelf_GEMIGetInfoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserWorkSelf_GEMIConnectTextToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserWorkSelf_GEMIInsertTextToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserWorkSelf_GEMIClearTextToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserWorkSelf_KADGroupBox = New System.Windows.Forms.GroupBox
        Me.UserWorkSelf_KADListView = New System.Windows.Forms.ListView
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader48 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader49 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader50 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.UserWorkSelf_KADContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UserWorkSelf_KADCopyNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserWorkSelf_KADCopyTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.UserWorkSelf_KADConnectToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserWorkSelf_KADInsertTextToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.UserWorkSelf_KADCopyNumberToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserWorkSelf_KADCopyTextToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserWorkSelf_KADClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserEpagelmaOdosTextBox = New System.Windows.Forms.TextBox
        Me.ClearBusinessEndDateButton = New System.Windows.Forms.Button
        Me.ClearBusinessStartDateButton = New System.Windows.Forms.Button
        Me.UserEpagelmaDiakopiDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.UserEpagelmaArithmosTextBox = New System.Windows.Forms.TextBox
        Me.UserEpagelmaEnarxiDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.UserEpagelmaPerigrafiTextBox = New System.Windows.Forms.TextBox
        Me.UserEpagelmaPerioxiTextBox = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.UserEpagelmaTKTextBox = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.UserEpagelmaStatheroTextBox = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.UserEpagelmaPoliTextBox = New System.Windows.Forms.TextBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.UserWorkUnemployedGroupBox = New System.Windows.Forms.GroupBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.UserUnemployedOAEDDepartmentTextBox = New System.Windows.Forms.TextBox
        Me.UnemployedToolStrip = New System.Windows.Forms.ToolStrip
        Me.UnemployedGetFromDYPAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.UnemployedGotoDYPAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UnemployedReadFromDYPALineToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UnemployedClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ClearUnemployedOAEDCardEndDateButton = New System.Windows.Forms.Button
        Me.ClearUnemployedOAEDCardStartDateButton = New System.Windows.Forms.Button
        Me.UserUnemployedOAEDCardEndDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label67 = New System.Windows.Forms.Label
        Me.UserUnemployedOAEDCardStartDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.UserUnemployedOAEDCardTextBox = New System.Windows.Forms.TextBox
        Me.UserWorkEmployeeGroupBox = New System.Windows.Forms.GroupBox
        Me.Clear_UserEmployeeBossStartDateButton = New System.Windows.Forms.Button
        Me.UserEmployeeBossStartDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label103 = New System.Windows.Forms.Label
        Me.BossToolStrip = New System.Windows.Forms.ToolStrip
        Me.BossGetFromErganiToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.BossClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserEmployeeBossAMETextBox = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.UserEmployeeBossNameTextBox = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.UserEmployeeBossAFMTextBox = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.UserEmployeeBossAMKATextBox = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Codes_OtherGroupBox = New System.Windows.Forms.GroupBox
        Me.Codes_OtherListView = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.Codes_OtherToolStrip = New System.Windows.Forms.ToolStrip
        Me.CodesOther_AddToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CodesOther_EditToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CodesOther_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Codes_OtherStatusStrip = New System.Windows.Forms.StatusStrip
        Me.CodesOtherTotalToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.Codes_TaxisnetGroupBox = New System.Windows.Forms.GroupBox
        Me.UserTaxisKleidarithmosTextBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.UserTaxisShowPassButton = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.UserTaxisPasswordTextBox = New System.Windows.Forms.TextBox
        Me.UserTaxisUsernameTextBox = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Codes_HospitalsGroupBox = New System.Windows.Forms.GroupBox
        Me.Codes_HospitalsListView = New System.Windows.Forms.ListView
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip
        Me.CodesHospitals_AddToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CodesHospitals_EditToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CodesHospitals_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.CodesHospitalsTotalToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.UserChildrenInfoGroupBox = New System.Windows.Forms.GroupBox
        Me.UserChildrenInfoListView = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.UserChildrenInfoToolStrip = New System.Windows.Forms.ToolStrip
        Me.UserChildrenInfo_AddToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserChildrenInfo_EditToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserChildrenInfo_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.UserChildrenInfo_GetGovFoitisiToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.UserChildrenInfo_OpenA21ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserChildrenInfo_GetInfoFromA21viewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserChildrenInfo_InsertChildrenofOtherToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserChildrenInfo_InsertToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.ChildrenTotalToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.UserSoulmateInfoGroupBox = New System.Windows.Forms.GroupBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.InsertUserToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserAMKASizigouTextBox = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.UserOnomaSizigouTextBox = New System.Windows.Forms.TextBox
        Me.UserEponimoSizigouTextBox = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.UserAFMSizigouTextBox = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.UserForeigner_ResidencePermitGroupBox = New System.Windows.Forms.GroupBox
        Me.UserForeigner_NationalityTextBox = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.ResidencePermitStartServiceToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ResidencePermitGetfromTextToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ResidencePermitClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Label62 = New System.Windows.Forms.Label
        Me.ClearForeignerResidencePermitIssueDateButton = New System.Windows.Forms.Button
        Me.ClearForeignerResidencePermitEndDateButton = New System.Windows.Forms.Button
        Me.UserForeigner_ResidencePermitNumberTextBox = New System.Windows.Forms.TextBox
        Me.UserForeigner_ResidencePermitEndDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.UserForeigner_ResidencePermitIssueDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.UserForeigner_PassportGroupBox = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.UserForeigner_PassportNumberCopyFromIDButton = New System.Windows.Forms.Button
        Me.ClearForeignerPassportIssueDateButton = New System.Windows.Forms.Button
        Me.ClearForeignerPassportEndDateButton = New System.Windows.Forms.Button
        Me.UserForeigner_PassportNumberTextBox = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.UserForeigner_PassportIssueDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label50 = New System.Windows.Forms.Label
        Me.UserForeigner_PassportEndDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.UserCarsInfoGroupBox = New System.Windows.Forms.GroupBox
        Me.UserCarsInfoListView = New System.Windows.Forms.ListView
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.CarsOptionsContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CarOptions_IsSoulmateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserCarsInfoToolStrip = New System.Windows.Forms.ToolStrip
        Me.UserCarInfo_AddToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserCarInfo_EditToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserCarInfo_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.UserCarInfo_SendToSoulmateToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.UserCarInfo_AADEGetPlatesToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.UserCarInfo_GovInfoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserCarInfo_LoadHICInfoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserCarLicenceEndDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label47 = New System.Windows.Forms.Label
        Me.ClearLicenceEndDateButton = New System.Windows.Forms.Button
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.UserDisabilityActiveCheckBox = New System.Windows.Forms.CheckBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.UserDisabilityLevelNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.UserDisability_GetKEPAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserDisability_GotoServiceToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserDisability_ClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Clear_UserDisabilityToButton = New System.Windows.Forms.Button
        Me.Clear_UserDisabilityFromButton = New System.Windows.Forms.Button
        Me.UserDisabilityToDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label82 = New System.Windows.Forms.Label
        Me.UserDisabilityFromDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label83 = New System.Windows.Forms.Label
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.UserEpidomaA21GroupBox = New System.Windows.Forms.GroupBox
        Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label116 = New System.Windows.Forms.Label
        Me.UserEpidomaA21PaymentCalculationDateTextBox = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.UserEpidomaA21StateTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaA21DateTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaA21MoneyCalculationNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.ToolStrip14 = New System.Windows.Forms.ToolStrip
        Me.UserEpidomaA21GetOPEKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.UserEpidomaA21GotoOPEKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.Clear_UserEpidomaA21ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserEpidomaA21InfoDateToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.Label115 = New System.Windows.Forms.Label
        Me.UserEpidomaA21AitisiNoTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaThermansiGroupBox = New System.Windows.Forms.GroupBox
        Me.UserEpidomaThermansiFuelTypeComboBox = New System.Windows.Forms.ComboBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.UserEpidomaThermansiResultTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaThermansiDateTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaThermansiStateTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaThermansiAitisiNoTextBox = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.ToolStrip13 = New System.Windows.Forms.ToolStrip
        Me.UserEpidomaThermansiGetAADEToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.UserEpidomaThermansiGotoAADEToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserEpidomaThermansiGoToHeatInvoivesToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.Clear_UserEpidomaThermansiToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserEpidomaThermansiInfoDateToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.UserEpidomaThermansiPeriodTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaKOTGroupBox = New System.Windows.Forms.GroupBox
        Me.UserEpidomaKOTCategoryComboBox = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.UserEpidomaKOTStateComboBox = New System.Windows.Forms.ComboBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.ToolStrip12 = New System.Windows.Forms.ToolStrip
        Me.UserEpidomaKOTGetOPEKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.UserEpidomaKOTGotoOPEKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.Clear_UserEpidomaKOTToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserEpidomaKOTInfoDateToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.Clear_UserEpidomaKOTCreateDateButton = New System.Windows.Forms.Button
        Me.UserEpidomaKOTCreateDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.UserEpidomaKOTAitisiNoTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaStegasiGroupBox = New System.Windows.Forms.GroupBox
        Me.Help_UserEpidomaStegasiToPictureBox = New System.Windows.Forms.PictureBox
        Me.UserEpidomaStegasiMoneyNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label89 = New System.Windows.Forms.Label
        Me.UserEpidomaStegasiStateComboBox = New System.Windows.Forms.ComboBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.ToolStrip11 = New System.Windows.Forms.ToolStrip
        Me.UserEpidomaStegasiGetOPEKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.UserEpidomaStegasiGotoOPEKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.Clear_UserEpidomaStegasiToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserEpidomaStegasiInfoDateToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.Clear_UserEpidomaStegasiToButton = New System.Windows.Forms.Button
        Me.Clear_UserEpidomaStegasiFromButton = New System.Windows.Forms.Button
        Me.UserEpidomaStegasiToDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label91 = New System.Windows.Forms.Label
        Me.UserEpidomaStegasiFromDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.UserEpidomaStegasiAitisiNoTextBox = New System.Windows.Forms.TextBox
        Me.UserEpidomaKEAGroupBox = New System.Windows.Forms.GroupBox
        Me.Help_UserEpidomaKEAToPictureBox = New System.Windows.Forms.PictureBox
        Me.UserEpidomaKEAMoneyNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label88 = New System.Windows.Forms.Label
        Me.UserEpidomaKEAStateComboBox = New System.Windows.Forms.ComboBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip
        Me.UserEpidomaKEAGetOPEKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.UserEpidomaKEAGotoOPEKAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.Clear_UserEpidomaKEAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UserEpidomaKEAInfoDateToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.Clear_UserEpidomaKEAToButton = New System.Windows.Forms.Button
        Me.Clear_UserEpidomaKEAFromButton = New System.Windows.Forms.Button
        Me.UserEpidomaKEAToDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label84 = New System.Windows.Forms.Label
        Me.UserEpidomaKEAFromDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.UserEpidomaKEAAitisiNoTextBox = New System.Windows.Forms.TextBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.UserNotesTextBox = New System.Windows.Forms.TextBox
        Me.UserImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolsToolStrip = New System.Windows.Forms.ToolStrip
        Me.GetAADEInfoToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton
        Me.GetAADEInfo_FastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetAADEInfo_AllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetEMEPInfoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AddAMAToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.UserEditTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Help_AFMPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.UserBasicHomeDetailsGroupBox.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        CType(Me.Help_EletricityNumberPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserHomeSizeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UserForeignerGroupBox.SuspendLayout()
        Me.UserRentalInfoGroupBox.SuspendLayout()
        Me.RentalInfoToolStrip.SuspendLayout()
        CType(Me.Help_OwnerAFMPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UserMineInfoGroupBox.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.UserWorkSelfGroupBox.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.UserWorkSelf_KADGroupBox.SuspendLayout()
        Me.UserWorkSelf_KADContextMenuStrip.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.UserWorkUnemployedGroupBox.SuspendLayout()
        Me.UnemployedToolStrip.SuspendLayout()
        Me.UserWorkEmployeeGroupBox.SuspendLayout()
        Me.BossToolStrip.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Codes_OtherGroupBox.SuspendLayout()
        Me.Codes_OtherToolStrip.SuspendLayout()
        Me.Codes_OtherStatusStrip.SuspendLayout()
        Me.Codes_TaxisnetGroupBox.SuspendLayout()
        Me.Codes_HospitalsGroupBox.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.UserChildrenInfoGroupBox.SuspendLayout()
        Me.UserChildrenInfoToolStrip.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.UserSoulmateInfoGroupBox.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.UserForeigner_ResidencePermitGroupBox.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.UserForeigner_PassportGroupBox.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.UserCarsInfoGroupBox.SuspendLayout()
        Me.CarsOptionsContextMenuStrip.SuspendLayout()
        Me.UserCarsInfoToolStrip.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.UserDisabilityLevelNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.UserEpidomaA21GroupBox.SuspendLayout()
        CType(Me.UserEpidomaA21MoneyGotAlreadyNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserEpidomaA21MoneyCalculationNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip14.SuspendLayout()
        Me.UserEpidomaThermansiGroupBox.SuspendLayout()
        Me.ToolStrip13.SuspendLayout()
        Me.UserEpidomaKOTGroupBox.SuspendLayout()
        Me.ToolStrip12.SuspendLayout()
        Me.UserEpidomaStegasiGroupBox.SuspendLayout()
        CType(Me.Help_UserEpidomaStegasiToPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserEpidomaStegasiMoneyNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip11.SuspendLayout()
        Me.UserEpidomaKEAGroupBox.SuspendLayout()
        CType(Me.Help_UserEpidomaKEAToPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserEpidomaKEAMoneyNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip10.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.ToolsToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'UserEditTabControl
        '
        Me.UserEditTabControl.Controls.Add(Me.TabPage1)
        Me.UserEditTabControl.Controls.Add(Me.TabPage2)
        Me.UserEditTabControl.Controls.Add(Me.TabPage3)
        Me.UserEditTabControl.Controls.Add(Me.TabPage9)
        Me.UserEditTabControl.Controls.Add(Me.TabPage4)
        Me.UserEditTabControl.Controls.Add(Me.TabPage5)
        Me.UserEditTabControl.Controls.Add(Me.TabPage6)
        Me.UserEditTabControl.Controls.Add(Me.TabPage7)
        Me.UserEditTabControl.Controls.Add(Me.TabPage11)
        Me.UserEditTabControl.Controls.Add(Me.TabPage10)
        Me.UserEditTabControl.Controls.Add(Me.TabPage8)
        Me.UserEditTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserEditTabControl.ImageList = Me.UserImageList
        Me.UserEditTabControl.Location = New System.Drawing.Point(0, 59)
        Me.UserEditTabControl.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEditTabControl.Name = "UserEditTabControl"
        Me.UserEditTabControl.SelectedIndex = 0
        Me.UserEditTabControl.ShowToolTips = True
        Me.UserEditTabControl.Size = New System.Drawing.Size(1103, 626)
        Me.UserEditTabControl.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 39)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(1095, 583)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.ToolTipText = "Βασικά Στοιχεία"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label81)
        Me.GroupBox7.Controls.Add(Me.UserHmerominiaThanatouDateTimePicker)
        Me.GroupBox7.Controls.Add(Me.ClearDeathDateButton)
        Me.GroupBox7.Controls.Add(Me.UserDisabledCheckBox)
        Me.GroupBox7.Location = New System.Drawing.Point(433, 388)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(316, 89)
        Me.GroupBox7.TabIndex = 87
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Κατάσταση"
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(1, 28)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(148, 21)
        Me.Label81.TabIndex = 55
        Me.Label81.Text = "Ημερ/νία θανάτου:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserHmerominiaThanatouDateTimePicker
        '
        Me.UserHmerominiaThanatouDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.UserHmerominiaThanatouDateTimePicker.Location = New System.Drawing.Point(153, 27)
        Me.UserHmerominiaThanatouDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserHmerominiaThanatouDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserHmerominiaThanatouDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserHmerominiaThanatouDateTimePicker.Name = "UserHmerominiaThanatouDateTimePicker"
        Me.UserHmerominiaThanatouDateTimePicker.Size = New System.Drawing.Size(116, 22)
        Me.UserHmerominiaThanatouDateTimePicker.TabIndex = 54
        '
        'ClearDeathDateButton
        '
        Me.ClearDeathDateButton.Image = CType(resources.GetObject("ClearDeathDateButton.Image"), System.Drawing.Image)
        Me.ClearDeathDateButton.Location = New System.Drawing.Point(277, 27)
        Me.ClearDeathDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearDeathDateButton.Name = "ClearDeathDateButton"
        Me.ClearDeathDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearDeathDateButton.TabIndex = 56
        Me.ClearDeathDateButton.UseVisualStyleBackColor = True
        '
        'UserDisabledCheckBox
        '
        Me.UserDisabledCheckBox.AutoSize = True
        Me.UserDisabledCheckBox.Location = New System.Drawing.Point(163, 61)
        Me.UserDisabledCheckBox.Name = "UserDisabledCheckBox"
        Me.UserDisabledCheckBox.Size = New System.Drawing.Size(135, 20)
        Me.UserDisabledCheckBox.TabIndex = 15
        Me.UserDisabledCheckBox.Text = "Ενεργός χρήστης"
        Me.UserDisabledCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.UserCategoriesCheckedListBox)
        Me.GroupBox6.Controls.Add(Me.PictureBox1)
        Me.GroupBox6.Location = New System.Drawing.Point(761, 16)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(308, 125)
        Me.GroupBox6.TabIndex = 85
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ομάδες"
        '
        'UserCategoriesCheckedListBox
        '
        Me.UserCategoriesCheckedListBox.CheckOnClick = True
        Me.UserCategoriesCheckedListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserCategoriesCheckedListBox.FormattingEnabled = True
        Me.UserCategoriesCheckedListBox.Location = New System.Drawing.Point(3, 18)
        Me.UserCategoriesCheckedListBox.Name = "UserCategoriesCheckedListBox"
        Me.UserCategoriesCheckedListBox.Size = New System.Drawing.Size(280, 104)
        Me.UserCategoriesCheckedListBox.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = My.Resources.Resources.help32
        Me.PictureBox1.Location = New System.Drawing.Point(283, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 104)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 77
        Me.PictureBox1.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.PictureBox1, "Επιλέξτε μία ή περισσότερες ομάδες. Η επεξεργασία των ομάδων γίνεται από τις Ρυθμί" & _
                "σεις.")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.UserEducationTypeComboBox)
        Me.GroupBox5.Controls.Add(Me.ClearEducationTypeButton)
        Me.GroupBox5.Controls.Add(Me.ClearFamilyStatusButton)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.UserFamilyStatusComboBox)
        Me.GroupBox5.Controls.Add(Me.UserGenderComboBox)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.ClearGenderTypeButton)
        Me.GroupBox5.Location = New System.Drawing.Point(764, 434)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(308, 142)
        Me.GroupBox5.TabIndex = 84
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Λοιπά στοιχεία"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(7, 63)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(130, 21)
        Me.Label38.TabIndex = 68
        Me.Label38.Text = "Εκπαίδευση:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEducationTypeComboBox
        '
        Me.UserEducationTypeComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UserEducationTypeComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UserEducationTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserEducationTypeComboBox.FormattingEnabled = True
        Me.UserEducationTypeComboBox.Location = New System.Drawing.Point(145, 63)
        Me.UserEducationTypeComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEducationTypeComboBox.Name = "UserEducationTypeComboBox"
        Me.UserEducationTypeComboBox.Size = New System.Drawing.Size(156, 24)
        Me.UserEducationTypeComboBox.TabIndex = 2
        '
        'ClearEducationTypeButton
        '
        Me.ClearEducationTypeButton.Image = CType(resources.GetObject("ClearEducationTypeButton.Image"), System.Drawing.Image)
        Me.ClearEducationTypeButton.Location = New System.Drawing.Point(698, 18)
        Me.ClearEducationTypeButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearEducationTypeButton.Name = "ClearEducationTypeButton"
        Me.ClearEducationTypeButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearEducationTypeButton.TabIndex = 69
        Me.ClearEducationTypeButton.UseVisualStyleBackColor = True
        '
        'ClearFamilyStatusButton
        '
        Me.ClearFamilyStatusButton.Image = CType(resources.GetObject("ClearFamilyStatusButton.Image"), System.Drawing.Image)
        Me.ClearFamilyStatusButton.Location = New System.Drawing.Point(697, 53)
        Me.ClearFamilyStatusButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearFamilyStatusButton.Name = "ClearFamilyStatusButton"
        Me.ClearFamilyStatusButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearFamilyStatusButton.TabIndex = 75
        Me.ClearFamilyStatusButton.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(7, 28)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(130, 21)
        Me.Label39.TabIndex = 71
        Me.Label39.Text = "Φύλο:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserFamilyStatusComboBox
        '
        Me.UserFamilyStatusComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UserFamilyStatusComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UserFamilyStatusComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserFamilyStatusComboBox.FormattingEnabled = True
        Me.UserFamilyStatusComboBox.Location = New System.Drawing.Point(145, 98)
        Me.UserFamilyStatusComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserFamilyStatusComboBox.Name = "UserFamilyStatusComboBox"
        Me.UserFamilyStatusComboBox.Size = New System.Drawing.Size(156, 24)
        Me.UserFamilyStatusComboBox.TabIndex = 3
        '
        'UserGenderComboBox
        '
        Me.UserGenderComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UserGenderComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UserGenderComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserGenderComboBox.FormattingEnabled = True
        Me.UserGenderComboBox.Location = New System.Drawing.Point(145, 28)
        Me.UserGenderComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserGenderComboBox.Name = "UserGenderComboBox"
        Me.UserGenderComboBox.Size = New System.Drawing.Size(121, 24)
        Me.UserGenderComboBox.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(7, 98)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(130, 21)
        Me.Label40.TabIndex = 74
        Me.Label40.Text = "Οικ. κατάσταση:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClearGenderTypeButton
        '
        Me.ClearGenderTypeButton.Image = CType(resources.GetObject("ClearGenderTypeButton.Image"), System.Drawing.Image)
        Me.ClearGenderTypeButton.Location = New System.Drawing.Point(274, 28)
        Me.ClearGenderTypeButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearGenderTypeButton.Name = "ClearGenderTypeButton"
        Me.ClearGenderTypeButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearGenderTypeButton.TabIndex = 1
        Me.ClearGenderTypeButton.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.UserBankNameComboBox)
        Me.GroupBox4.Controls.Add(Me.ClearBankNameButton)
        Me.GroupBox4.Controls.Add(Me.Label68)
        Me.GroupBox4.Controls.Add(Me.UserIBANTextBox)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 385)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(421, 92)
        Me.GroupBox4.TabIndex = 83
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Στοιχεία τράπεζας"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(7, 28)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(148, 21)
        Me.Label37.TabIndex = 78
        Me.Label37.Text = "Τράπεζα:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserBankNameComboBox
        '
        Me.UserBankNameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UserBankNameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UserBankNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserBankNameComboBox.FormattingEnabled = True
        Me.UserBankNameComboBox.Location = New System.Drawing.Point(163, 28)
        Me.UserBankNameComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserBankNameComboBox.Name = "UserBankNameComboBox"
        Me.UserBankNameComboBox.Size = New System.Drawing.Size(216, 24)
        Me.UserBankNameComboBox.TabIndex = 0
        '
        'ClearBankNameButton
        '
        Me.ClearBankNameButton.Image = CType(resources.GetObject("ClearBankNameButton.Image"), System.Drawing.Image)
        Me.ClearBankNameButton.Location = New System.Drawing.Point(387, 28)
        Me.ClearBankNameButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearBankNameButton.Name = "ClearBankNameButton"
        Me.ClearBankNameButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearBankNameButton.TabIndex = 79
        Me.ClearBankNameButton.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(7, 63)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(148, 21)
        Me.Label68.TabIndex = 58
        Me.Label68.Text = "IBAN τράπεζας:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserIBANTextBox
        '
        Me.UserIBANTextBox.Location = New System.Drawing.Point(164, 63)
        Me.UserIBANTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserIBANTextBox.MaxLength = 27
        Me.UserIBANTextBox.Name = "UserIBANTextBox"
        Me.UserIBANTextBox.Size = New System.Drawing.Size(250, 22)
        Me.UserIBANTextBox.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.UserKinitoTextBox)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.UserEmailTextBox)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 487)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(742, 89)
        Me.GroupBox3.TabIndex = 82
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Στοιχεία επικοινωνίας"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(7, 28)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 21)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Κινητό τηλ΄.:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKinitoTextBox
        '
        Me.UserKinitoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKinitoTextBox.Location = New System.Drawing.Point(159, 28)
        Me.UserKinitoTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKinitoTextBox.MaxLength = 15
        Me.UserKinitoTextBox.Name = "UserKinitoTextBox"
        Me.UserKinitoTextBox.Size = New System.Drawing.Size(203, 22)
        Me.UserKinitoTextBox.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(371, 28)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(148, 21)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "email:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEmailTextBox
        '
        Me.UserEmailTextBox.Location = New System.Drawing.Point(528, 28)
        Me.UserEmailTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEmailTextBox.Name = "UserEmailTextBox"
        Me.UserEmailTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEmailTextBox.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label105)
        Me.GroupBox2.Controls.Add(Me.UserAMETextBox)
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
        Call Me.InitializeComponentPart6()
    End Sub

End Class
