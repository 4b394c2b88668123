<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserEdit_Extra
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserEdit_Extra))
        Me.EditTabsTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ClearIEKRegistrationDateButton = New System.Windows.Forms.Button()
        Me.ChildEdit_IEKRegistrationDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ChildEdit_IEKRegistrationDateLabel = New System.Windows.Forms.Label()
        Me.ChildEdit_UniversityIDTextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_UniversityIDLabel = New System.Windows.Forms.Label()
        Me.ClearEducationTypeButton = New System.Windows.Forms.Button()
        Me.ChildEdit_EducationTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.ChildEdit_EducationTypeLabel = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ChildEdit_AFMTextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_AFMLabel = New System.Windows.Forms.Label()
        Me.ChildEdit_AMKATextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_AMKALabel = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChildEdit_SchoolYearComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ClearSchoolEndDateButton = New System.Windows.Forms.Button()
        Me.ChildEdit_SchoolEndDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ChildEdit_SchoolEndDateLabel = New System.Windows.Forms.Label()
        Me.ChildEdit_SchoolIDTextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_SchoolIDLabel = New System.Windows.Forms.Label()
        Me.ChildEdit_SchoolClassComboBox = New System.Windows.Forms.ComboBox()
        Me.ChildEdit_SchoolClassLabel = New System.Windows.Forms.Label()
        Me.ChildEdit_SchoolNameTextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_SchoolNameLabel = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChildEdit_GenderComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChildEdit_MothersNameTextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_MothersNameLabel = New System.Windows.Forms.Label()
        Me.ChildEdit_FathersNameTextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_FathersNameLabel = New System.Windows.Forms.Label()
        Me.ClearBirthDateButton = New System.Windows.Forms.Button()
        Me.ChildEdit_BirthDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ChildEdit_BirthDateLabel = New System.Windows.Forms.Label()
        Me.ChildEdit_FirstnameTextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_FirstnameLabel = New System.Windows.Forms.Label()
        Me.ChildEdit_SurnameTextBox = New System.Windows.Forms.TextBox()
        Me.ChildEdit_SurnameLabel = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CarEdit_InsuranceCompanyTextBox = New System.Windows.Forms.TextBox()
        Me.CarEdit_InsuranceCompanyLabel = New System.Windows.Forms.Label()
        Me.ClearInsuranceEndDateButton = New System.Windows.Forms.Button()
        Me.CarEdit_InsuranceEndDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.CarEdit_InsuranceEndDateLabel = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CarEdit_ColorTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CarEdit_TypeTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CarEdit_ActiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.CarEdit_YearTextBox = New System.Windows.Forms.TextBox()
        Me.CarEdit_YearLabel = New System.Windows.Forms.Label()
        Me.CarEdit_DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.CarEdit_DescriptionLabel = New System.Windows.Forms.Label()
        Me.CarEdit_PlateTextBox = New System.Windows.Forms.TextBox()
        Me.CarEdit_PlateLabel = New System.Windows.Forms.Label()
        Me.TabsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.EditTabsTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'EditTabsTabControl
        '
        Me.EditTabsTabControl.Controls.Add(Me.TabPage1)
        Me.EditTabsTabControl.Controls.Add(Me.TabPage2)
        Me.EditTabsTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.EditTabsTabControl.ImageList = Me.TabsImageList
        Me.EditTabsTabControl.Location = New System.Drawing.Point(0, 0)
        Me.EditTabsTabControl.Name = "EditTabsTabControl"
        Me.EditTabsTabControl.SelectedIndex = 0
        Me.EditTabsTabControl.Size = New System.Drawing.Size(861, 452)
        Me.EditTabsTabControl.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(853, 423)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Παιδιά"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ClearIEKRegistrationDateButton)
        Me.GroupBox6.Controls.Add(Me.ChildEdit_IEKRegistrationDateDateTimePicker)
        Me.GroupBox6.Controls.Add(Me.ChildEdit_IEKRegistrationDateLabel)
        Me.GroupBox6.Controls.Add(Me.ChildEdit_UniversityIDTextBox)
        Me.GroupBox6.Controls.Add(Me.ChildEdit_UniversityIDLabel)
        Me.GroupBox6.Controls.Add(Me.ClearEducationTypeButton)
        Me.GroupBox6.Controls.Add(Me.ChildEdit_EducationTypeComboBox)
        Me.GroupBox6.Controls.Add(Me.ChildEdit_EducationTypeLabel)
        Me.GroupBox6.Location = New System.Drawing.Point(422, 234)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(408, 177)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Στοιχεία φοιτητή"
        '
        'ClearIEKRegistrationDateButton
        '
        Me.ClearIEKRegistrationDateButton.Image = CType(resources.GetObject("ClearIEKRegistrationDateButton.Image"), System.Drawing.Image)
        Me.ClearIEKRegistrationDateButton.Location = New System.Drawing.Point(348, 111)
        Me.ClearIEKRegistrationDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearIEKRegistrationDateButton.Name = "ClearIEKRegistrationDateButton"
        Me.ClearIEKRegistrationDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearIEKRegistrationDateButton.TabIndex = 81
        Me.ClearIEKRegistrationDateButton.UseVisualStyleBackColor = True
        '
        'ChildEdit_IEKRegistrationDateDateTimePicker
        '
        Me.ChildEdit_IEKRegistrationDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ChildEdit_IEKRegistrationDateDateTimePicker.Location = New System.Drawing.Point(177, 111)
        Me.ChildEdit_IEKRegistrationDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_IEKRegistrationDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.ChildEdit_IEKRegistrationDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.ChildEdit_IEKRegistrationDateDateTimePicker.Name = "ChildEdit_IEKRegistrationDateDateTimePicker"
        Me.ChildEdit_IEKRegistrationDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.ChildEdit_IEKRegistrationDateDateTimePicker.TabIndex = 80
        '
        'ChildEdit_IEKRegistrationDateLabel
        '
        Me.ChildEdit_IEKRegistrationDateLabel.Location = New System.Drawing.Point(22, 98)
        Me.ChildEdit_IEKRegistrationDateLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_IEKRegistrationDateLabel.Name = "ChildEdit_IEKRegistrationDateLabel"
        Me.ChildEdit_IEKRegistrationDateLabel.Size = New System.Drawing.Size(148, 35)
        Me.ChildEdit_IEKRegistrationDateLabel.TabIndex = 84
        Me.ChildEdit_IEKRegistrationDateLabel.Text = "Ημ. εγγραφής σε σχολή:"
        Me.ChildEdit_IEKRegistrationDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_UniversityIDTextBox
        '
        Me.ChildEdit_UniversityIDTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ChildEdit_UniversityIDTextBox.Location = New System.Drawing.Point(179, 75)
        Me.ChildEdit_UniversityIDTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_UniversityIDTextBox.Name = "ChildEdit_UniversityIDTextBox"
        Me.ChildEdit_UniversityIDTextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_UniversityIDTextBox.TabIndex = 79
        '
        'ChildEdit_UniversityIDLabel
        '
        Me.ChildEdit_UniversityIDLabel.Location = New System.Drawing.Point(23, 55)
        Me.ChildEdit_UniversityIDLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_UniversityIDLabel.Name = "ChildEdit_UniversityIDLabel"
        Me.ChildEdit_UniversityIDLabel.Size = New System.Drawing.Size(148, 44)
        Me.ChildEdit_UniversityIDLabel.TabIndex = 83
        Me.ChildEdit_UniversityIDLabel.Text = "Αρ. Ακαδημαϊκής ταυτότητας:"
        Me.ChildEdit_UniversityIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClearEducationTypeButton
        '
        Me.ClearEducationTypeButton.Image = CType(resources.GetObject("ClearEducationTypeButton.Image"), System.Drawing.Image)
        Me.ClearEducationTypeButton.Location = New System.Drawing.Point(350, 39)
        Me.ClearEducationTypeButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearEducationTypeButton.Name = "ClearEducationTypeButton"
        Me.ClearEducationTypeButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearEducationTypeButton.TabIndex = 78
        Me.ClearEducationTypeButton.UseVisualStyleBackColor = True
        '
        'ChildEdit_EducationTypeComboBox
        '
        Me.ChildEdit_EducationTypeComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ChildEdit_EducationTypeComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ChildEdit_EducationTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChildEdit_EducationTypeComboBox.FormattingEnabled = True
        Me.ChildEdit_EducationTypeComboBox.Location = New System.Drawing.Point(179, 39)
        Me.ChildEdit_EducationTypeComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_EducationTypeComboBox.Name = "ChildEdit_EducationTypeComboBox"
        Me.ChildEdit_EducationTypeComboBox.Size = New System.Drawing.Size(163, 24)
        Me.ChildEdit_EducationTypeComboBox.TabIndex = 77
        '
        'ChildEdit_EducationTypeLabel
        '
        Me.ChildEdit_EducationTypeLabel.Location = New System.Drawing.Point(23, 33)
        Me.ChildEdit_EducationTypeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_EducationTypeLabel.Name = "ChildEdit_EducationTypeLabel"
        Me.ChildEdit_EducationTypeLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_EducationTypeLabel.TabIndex = 82
        Me.ChildEdit_EducationTypeLabel.Text = "Επίπεδο εκπαίδευσης:"
        Me.ChildEdit_EducationTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ChildEdit_AFMTextBox)
        Me.GroupBox5.Controls.Add(Me.ChildEdit_AFMLabel)
        Me.GroupBox5.Controls.Add(Me.ChildEdit_AMKATextBox)
        Me.GroupBox5.Controls.Add(Me.ChildEdit_AMKALabel)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 292)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(408, 119)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Μητρώα"
        '
        'ChildEdit_AFMTextBox
        '
        Me.ChildEdit_AFMTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ChildEdit_AFMTextBox.Location = New System.Drawing.Point(163, 72)
        Me.ChildEdit_AFMTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_AFMTextBox.MaxLength = 9
        Me.ChildEdit_AFMTextBox.Name = "ChildEdit_AFMTextBox"
        Me.ChildEdit_AFMTextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_AFMTextBox.TabIndex = 52
        '
        'ChildEdit_AFMLabel
        '
        Me.ChildEdit_AFMLabel.Location = New System.Drawing.Point(7, 72)
        Me.ChildEdit_AFMLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_AFMLabel.Name = "ChildEdit_AFMLabel"
        Me.ChildEdit_AFMLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_AFMLabel.TabIndex = 54
        Me.ChildEdit_AFMLabel.Text = "Α.Φ.Μ.:"
        Me.ChildEdit_AFMLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_AMKATextBox
        '
        Me.ChildEdit_AMKATextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ChildEdit_AMKATextBox.Location = New System.Drawing.Point(163, 36)
        Me.ChildEdit_AMKATextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_AMKATextBox.MaxLength = 11
        Me.ChildEdit_AMKATextBox.Name = "ChildEdit_AMKATextBox"
        Me.ChildEdit_AMKATextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_AMKATextBox.TabIndex = 51
        '
        'ChildEdit_AMKALabel
        '
        Me.ChildEdit_AMKALabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ChildEdit_AMKALabel.Location = New System.Drawing.Point(7, 36)
        Me.ChildEdit_AMKALabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_AMKALabel.Name = "ChildEdit_AMKALabel"
        Me.ChildEdit_AMKALabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_AMKALabel.TabIndex = 53
        Me.ChildEdit_AMKALabel.Text = "A.M.K.A.:"
        Me.ChildEdit_AMKALabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolYearComboBox)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ClearSchoolEndDateButton)
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolEndDateDateTimePicker)
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolEndDateLabel)
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolIDTextBox)
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolIDLabel)
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolClassComboBox)
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolClassLabel)
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolNameTextBox)
        Me.GroupBox2.Controls.Add(Me.ChildEdit_SchoolNameLabel)
        Me.GroupBox2.Location = New System.Drawing.Point(422, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(408, 219)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Στοιχεία μαθητή"
        '
        'ChildEdit_SchoolYearComboBox
        '
        Me.ChildEdit_SchoolYearComboBox.FormattingEnabled = True
        Me.ChildEdit_SchoolYearComboBox.Items.AddRange(New Object() {"", "Α", "Β", "Γ", "Δ", "Ε", "ΣΤ"})
        Me.ChildEdit_SchoolYearComboBox.Location = New System.Drawing.Point(175, 32)
        Me.ChildEdit_SchoolYearComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_SchoolYearComboBox.Name = "ChildEdit_SchoolYearComboBox"
        Me.ChildEdit_SchoolYearComboBox.Size = New System.Drawing.Size(197, 24)
        Me.ChildEdit_SchoolYearComboBox.TabIndex = 87
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(19, 32)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 21)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Σχολικό Έτος:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClearSchoolEndDateButton
        '
        Me.ClearSchoolEndDateButton.Image = CType(resources.GetObject("ClearSchoolEndDateButton.Image"), System.Drawing.Image)
        Me.ClearSchoolEndDateButton.Location = New System.Drawing.Point(345, 178)
        Me.ClearSchoolEndDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearSchoolEndDateButton.Name = "ClearSchoolEndDateButton"
        Me.ClearSchoolEndDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearSchoolEndDateButton.TabIndex = 85
        Me.ClearSchoolEndDateButton.UseVisualStyleBackColor = True
        '
        'ChildEdit_SchoolEndDateDateTimePicker
        '
        Me.ChildEdit_SchoolEndDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ChildEdit_SchoolEndDateDateTimePicker.Location = New System.Drawing.Point(174, 178)
        Me.ChildEdit_SchoolEndDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_SchoolEndDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.ChildEdit_SchoolEndDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.ChildEdit_SchoolEndDateDateTimePicker.Name = "ChildEdit_SchoolEndDateDateTimePicker"
        Me.ChildEdit_SchoolEndDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.ChildEdit_SchoolEndDateDateTimePicker.TabIndex = 84
        '
        'ChildEdit_SchoolEndDateLabel
        '
        Me.ChildEdit_SchoolEndDateLabel.Location = New System.Drawing.Point(20, 178)
        Me.ChildEdit_SchoolEndDateLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_SchoolEndDateLabel.Name = "ChildEdit_SchoolEndDateLabel"
        Me.ChildEdit_SchoolEndDateLabel.Size = New System.Drawing.Size(148, 22)
        Me.ChildEdit_SchoolEndDateLabel.TabIndex = 86
        Me.ChildEdit_SchoolEndDateLabel.Text = "Ημ. αποφοίτησης:"
        Me.ChildEdit_SchoolEndDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_SchoolIDTextBox
        '
        Me.ChildEdit_SchoolIDTextBox.Location = New System.Drawing.Point(176, 142)
        Me.ChildEdit_SchoolIDTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_SchoolIDTextBox.Name = "ChildEdit_SchoolIDTextBox"
        Me.ChildEdit_SchoolIDTextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_SchoolIDTextBox.TabIndex = 82
        '
        'ChildEdit_SchoolIDLabel
        '
        Me.ChildEdit_SchoolIDLabel.Location = New System.Drawing.Point(19, 142)
        Me.ChildEdit_SchoolIDLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_SchoolIDLabel.Name = "ChildEdit_SchoolIDLabel"
        Me.ChildEdit_SchoolIDLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_SchoolIDLabel.TabIndex = 83
        Me.ChildEdit_SchoolIDLabel.Text = "Α.Μ. myschool:"
        Me.ChildEdit_SchoolIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_SchoolClassComboBox
        '
        Me.ChildEdit_SchoolClassComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChildEdit_SchoolClassComboBox.FormattingEnabled = True
        Me.ChildEdit_SchoolClassComboBox.Items.AddRange(New Object() {"", "Α", "Β", "Γ", "Δ", "Ε", "ΣΤ"})
        Me.ChildEdit_SchoolClassComboBox.Location = New System.Drawing.Point(175, 106)
        Me.ChildEdit_SchoolClassComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_SchoolClassComboBox.Name = "ChildEdit_SchoolClassComboBox"
        Me.ChildEdit_SchoolClassComboBox.Size = New System.Drawing.Size(197, 24)
        Me.ChildEdit_SchoolClassComboBox.TabIndex = 80
        '
        'ChildEdit_SchoolClassLabel
        '
        Me.ChildEdit_SchoolClassLabel.Location = New System.Drawing.Point(19, 106)
        Me.ChildEdit_SchoolClassLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_SchoolClassLabel.Name = "ChildEdit_SchoolClassLabel"
        Me.ChildEdit_SchoolClassLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_SchoolClassLabel.TabIndex = 81
        Me.ChildEdit_SchoolClassLabel.Text = "Τάξη:"
        Me.ChildEdit_SchoolClassLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_SchoolNameTextBox
        '
        Me.ChildEdit_SchoolNameTextBox.Location = New System.Drawing.Point(176, 67)
        Me.ChildEdit_SchoolNameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_SchoolNameTextBox.Name = "ChildEdit_SchoolNameTextBox"
        Me.ChildEdit_SchoolNameTextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_SchoolNameTextBox.TabIndex = 77
        '
        'ChildEdit_SchoolNameLabel
        '
        Me.ChildEdit_SchoolNameLabel.Location = New System.Drawing.Point(20, 68)
        Me.ChildEdit_SchoolNameLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_SchoolNameLabel.Name = "ChildEdit_SchoolNameLabel"
        Me.ChildEdit_SchoolNameLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_SchoolNameLabel.TabIndex = 79
        Me.ChildEdit_SchoolNameLabel.Text = "Σχολείο:"
        Me.ChildEdit_SchoolNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChildEdit_GenderComboBox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_MothersNameTextBox)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_MothersNameLabel)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_FathersNameTextBox)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_FathersNameLabel)
        Me.GroupBox1.Controls.Add(Me.ClearBirthDateButton)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_BirthDateDateTimePicker)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_BirthDateLabel)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_FirstnameTextBox)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_FirstnameLabel)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_SurnameTextBox)
        Me.GroupBox1.Controls.Add(Me.ChildEdit_SurnameLabel)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 276)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Προσωπικά στοιχεία"
        '
        'ChildEdit_GenderComboBox
        '
        Me.ChildEdit_GenderComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ChildEdit_GenderComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ChildEdit_GenderComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChildEdit_GenderComboBox.FormattingEnabled = True
        Me.ChildEdit_GenderComboBox.Items.AddRange(New Object() {"ΑΓΟΡΙ", "ΚΟΡΙΤΣΙ"})
        Me.ChildEdit_GenderComboBox.Location = New System.Drawing.Point(163, 222)
        Me.ChildEdit_GenderComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_GenderComboBox.Name = "ChildEdit_GenderComboBox"
        Me.ChildEdit_GenderComboBox.Size = New System.Drawing.Size(199, 24)
        Me.ChildEdit_GenderComboBox.TabIndex = 72
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 225)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 21)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Φύλο:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_MothersNameTextBox
        '
        Me.ChildEdit_MothersNameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ChildEdit_MothersNameTextBox.Location = New System.Drawing.Point(163, 141)
        Me.ChildEdit_MothersNameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_MothersNameTextBox.Name = "ChildEdit_MothersNameTextBox"
        Me.ChildEdit_MothersNameTextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_MothersNameTextBox.TabIndex = 3
        '
        'ChildEdit_MothersNameLabel
        '
        Me.ChildEdit_MothersNameLabel.Location = New System.Drawing.Point(7, 141)
        Me.ChildEdit_MothersNameLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_MothersNameLabel.Name = "ChildEdit_MothersNameLabel"
        Me.ChildEdit_MothersNameLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_MothersNameLabel.TabIndex = 65
        Me.ChildEdit_MothersNameLabel.Text = "Όνομα μητέρας:"
        Me.ChildEdit_MothersNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_FathersNameTextBox
        '
        Me.ChildEdit_FathersNameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ChildEdit_FathersNameTextBox.Location = New System.Drawing.Point(163, 106)
        Me.ChildEdit_FathersNameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_FathersNameTextBox.Name = "ChildEdit_FathersNameTextBox"
        Me.ChildEdit_FathersNameTextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_FathersNameTextBox.TabIndex = 2
        '
        'ChildEdit_FathersNameLabel
        '
        Me.ChildEdit_FathersNameLabel.Location = New System.Drawing.Point(7, 106)
        Me.ChildEdit_FathersNameLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_FathersNameLabel.Name = "ChildEdit_FathersNameLabel"
        Me.ChildEdit_FathersNameLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_FathersNameLabel.TabIndex = 64
        Me.ChildEdit_FathersNameLabel.Text = "Όνομα πατέρα:"
        Me.ChildEdit_FathersNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClearBirthDateButton
        '
        Me.ClearBirthDateButton.Image = CType(resources.GetObject("ClearBirthDateButton.Image"), System.Drawing.Image)
        Me.ClearBirthDateButton.Location = New System.Drawing.Point(332, 183)
        Me.ClearBirthDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearBirthDateButton.Name = "ClearBirthDateButton"
        Me.ClearBirthDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearBirthDateButton.TabIndex = 5
        Me.ClearBirthDateButton.UseVisualStyleBackColor = True
        '
        'ChildEdit_BirthDateDateTimePicker
        '
        Me.ChildEdit_BirthDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ChildEdit_BirthDateDateTimePicker.Location = New System.Drawing.Point(161, 183)
        Me.ChildEdit_BirthDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_BirthDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.ChildEdit_BirthDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.ChildEdit_BirthDateDateTimePicker.Name = "ChildEdit_BirthDateDateTimePicker"
        Me.ChildEdit_BirthDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.ChildEdit_BirthDateDateTimePicker.TabIndex = 4
        '
        'ChildEdit_BirthDateLabel
        '
        Me.ChildEdit_BirthDateLabel.Location = New System.Drawing.Point(7, 183)
        Me.ChildEdit_BirthDateLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_BirthDateLabel.Name = "ChildEdit_BirthDateLabel"
        Me.ChildEdit_BirthDateLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_BirthDateLabel.TabIndex = 59
        Me.ChildEdit_BirthDateLabel.Text = "Ημερ/νία γέννησης:"
        Me.ChildEdit_BirthDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_FirstnameTextBox
        '
        Me.ChildEdit_FirstnameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ChildEdit_FirstnameTextBox.Location = New System.Drawing.Point(163, 67)
        Me.ChildEdit_FirstnameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_FirstnameTextBox.Name = "ChildEdit_FirstnameTextBox"
        Me.ChildEdit_FirstnameTextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_FirstnameTextBox.TabIndex = 1
        '
        'ChildEdit_FirstnameLabel
        '
        Me.ChildEdit_FirstnameLabel.Location = New System.Drawing.Point(7, 67)
        Me.ChildEdit_FirstnameLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_FirstnameLabel.Name = "ChildEdit_FirstnameLabel"
        Me.ChildEdit_FirstnameLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_FirstnameLabel.TabIndex = 58
        Me.ChildEdit_FirstnameLabel.Text = "Όνομα:"
        Me.ChildEdit_FirstnameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChildEdit_SurnameTextBox
        '
        Me.ChildEdit_SurnameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ChildEdit_SurnameTextBox.Location = New System.Drawing.Point(163, 32)
        Me.ChildEdit_SurnameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChildEdit_SurnameTextBox.Name = "ChildEdit_SurnameTextBox"
        Me.ChildEdit_SurnameTextBox.Size = New System.Drawing.Size(199, 22)
        Me.ChildEdit_SurnameTextBox.TabIndex = 0
        '
        'ChildEdit_SurnameLabel
        '
        Me.ChildEdit_SurnameLabel.Location = New System.Drawing.Point(7, 32)
        Me.ChildEdit_SurnameLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ChildEdit_SurnameLabel.Name = "ChildEdit_SurnameLabel"
        Me.ChildEdit_SurnameLabel.Size = New System.Drawing.Size(148, 21)
        Me.ChildEdit_SurnameLabel.TabIndex = 56
        Me.ChildEdit_SurnameLabel.Text = "Επώνυμο:"
        Me.ChildEdit_SurnameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(853, 423)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Αυτοκίνητα"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CarEdit_InsuranceCompanyTextBox)
        Me.GroupBox4.Controls.Add(Me.CarEdit_InsuranceCompanyLabel)
        Me.GroupBox4.Controls.Add(Me.ClearInsuranceEndDateButton)
        Me.GroupBox4.Controls.Add(Me.CarEdit_InsuranceEndDateDateTimePicker)
        Me.GroupBox4.Controls.Add(Me.CarEdit_InsuranceEndDateLabel)
        Me.GroupBox4.Location = New System.Drawing.Point(422, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(408, 247)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Στοιχεία ασφάλισης"
        '
        'CarEdit_InsuranceCompanyTextBox
        '
        Me.CarEdit_InsuranceCompanyTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CarEdit_InsuranceCompanyTextBox.Location = New System.Drawing.Point(163, 37)
        Me.CarEdit_InsuranceCompanyTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.CarEdit_InsuranceCompanyTextBox.Name = "CarEdit_InsuranceCompanyTextBox"
        Me.CarEdit_InsuranceCompanyTextBox.Size = New System.Drawing.Size(199, 22)
        Me.CarEdit_InsuranceCompanyTextBox.TabIndex = 0
        '
        'CarEdit_InsuranceCompanyLabel
        '
        Me.CarEdit_InsuranceCompanyLabel.Location = New System.Drawing.Point(7, 37)
        Me.CarEdit_InsuranceCompanyLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CarEdit_InsuranceCompanyLabel.Name = "CarEdit_InsuranceCompanyLabel"
        Me.CarEdit_InsuranceCompanyLabel.Size = New System.Drawing.Size(148, 21)
        Me.CarEdit_InsuranceCompanyLabel.TabIndex = 65
        Me.CarEdit_InsuranceCompanyLabel.Text = "Επωνυμία εταιρίας:"
        Me.CarEdit_InsuranceCompanyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClearInsuranceEndDateButton
        '
        Me.ClearInsuranceEndDateButton.Image = CType(resources.GetObject("ClearInsuranceEndDateButton.Image"), System.Drawing.Image)
        Me.ClearInsuranceEndDateButton.Location = New System.Drawing.Point(335, 77)
        Me.ClearInsuranceEndDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearInsuranceEndDateButton.Name = "ClearInsuranceEndDateButton"
        Me.ClearInsuranceEndDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearInsuranceEndDateButton.TabIndex = 2
        Me.ClearInsuranceEndDateButton.UseVisualStyleBackColor = True
        '
        'CarEdit_InsuranceEndDateDateTimePicker
        '
        Me.CarEdit_InsuranceEndDateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CarEdit_InsuranceEndDateDateTimePicker.Location = New System.Drawing.Point(163, 79)
        Me.CarEdit_InsuranceEndDateDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.CarEdit_InsuranceEndDateDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.CarEdit_InsuranceEndDateDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.CarEdit_InsuranceEndDateDateTimePicker.Name = "CarEdit_InsuranceEndDateDateTimePicker"
        Me.CarEdit_InsuranceEndDateDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.CarEdit_InsuranceEndDateDateTimePicker.TabIndex = 1
        '
        'CarEdit_InsuranceEndDateLabel
        '
        Me.CarEdit_InsuranceEndDateLabel.Location = New System.Drawing.Point(7, 79)
        Me.CarEdit_InsuranceEndDateLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CarEdit_InsuranceEndDateLabel.Name = "CarEdit_InsuranceEndDateLabel"
        Me.CarEdit_InsuranceEndDateLabel.Size = New System.Drawing.Size(148, 21)
        Me.CarEdit_InsuranceEndDateLabel.TabIndex = 59
        Me.CarEdit_InsuranceEndDateLabel.Text = "Λήξη ασφάλισης:"
        Me.CarEdit_InsuranceEndDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CarEdit_ColorTextBox)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.CarEdit_TypeTextBox)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.CarEdit_ActiveCheckBox)
        Me.GroupBox3.Controls.Add(Me.CarEdit_YearTextBox)
        Me.GroupBox3.Controls.Add(Me.CarEdit_YearLabel)
        Me.GroupBox3.Controls.Add(Me.CarEdit_DescriptionTextBox)
        Me.GroupBox3.Controls.Add(Me.CarEdit_DescriptionLabel)
        Me.GroupBox3.Controls.Add(Me.CarEdit_PlateTextBox)
        Me.GroupBox3.Controls.Add(Me.CarEdit_PlateLabel)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(408, 247)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Βασικά στοιχεία"
        '
        'CarEdit_ColorTextBox
        '
        Me.CarEdit_ColorTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CarEdit_ColorTextBox.Location = New System.Drawing.Point(193, 136)
        Me.CarEdit_ColorTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.CarEdit_ColorTextBox.Name = "CarEdit_ColorTextBox"
        Me.CarEdit_ColorTextBox.Size = New System.Drawing.Size(199, 22)
        Me.CarEdit_ColorTextBox.TabIndex = 67
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(37, 137)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 21)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Χρώμα:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CarEdit_TypeTextBox
        '
        Me.CarEdit_TypeTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CarEdit_TypeTextBox.Location = New System.Drawing.Point(193, 101)
        Me.CarEdit_TypeTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.CarEdit_TypeTextBox.MaxLength = 7
        Me.CarEdit_TypeTextBox.Name = "CarEdit_TypeTextBox"
        Me.CarEdit_TypeTextBox.Size = New System.Drawing.Size(199, 22)
        Me.CarEdit_TypeTextBox.TabIndex = 66
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(37, 102)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 21)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Τύπος:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CarEdit_ActiveCheckBox
        '
        Me.CarEdit_ActiveCheckBox.AutoSize = True
        Me.CarEdit_ActiveCheckBox.Location = New System.Drawing.Point(317, 210)
        Me.CarEdit_ActiveCheckBox.Name = "CarEdit_ActiveCheckBox"
        Me.CarEdit_ActiveCheckBox.Size = New System.Drawing.Size(75, 20)
        Me.CarEdit_ActiveCheckBox.TabIndex = 65
        Me.CarEdit_ActiveCheckBox.Text = "Ενεργό"
        Me.CarEdit_ActiveCheckBox.UseVisualStyleBackColor = True
        '
        'CarEdit_YearTextBox
        '
        Me.CarEdit_YearTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CarEdit_YearTextBox.Location = New System.Drawing.Point(193, 172)
        Me.CarEdit_YearTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.CarEdit_YearTextBox.MaxLength = 4
        Me.CarEdit_YearTextBox.Name = "CarEdit_YearTextBox"
        Me.CarEdit_YearTextBox.Size = New System.Drawing.Size(199, 22)
        Me.CarEdit_YearTextBox.TabIndex = 2
        '
        'CarEdit_YearLabel
        '
        Me.CarEdit_YearLabel.Location = New System.Drawing.Point(37, 172)
        Me.CarEdit_YearLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CarEdit_YearLabel.Name = "CarEdit_YearLabel"
        Me.CarEdit_YearLabel.Size = New System.Drawing.Size(148, 21)
        Me.CarEdit_YearLabel.TabIndex = 64
        Me.CarEdit_YearLabel.Text = "Έτος 1ης κυκλοφορίας:"
        Me.CarEdit_YearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CarEdit_DescriptionTextBox
        '
        Me.CarEdit_DescriptionTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CarEdit_DescriptionTextBox.Location = New System.Drawing.Point(193, 66)
        Me.CarEdit_DescriptionTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.CarEdit_DescriptionTextBox.Name = "CarEdit_DescriptionTextBox"
        Me.CarEdit_DescriptionTextBox.Size = New System.Drawing.Size(199, 22)
        Me.CarEdit_DescriptionTextBox.TabIndex = 1
        '
        'CarEdit_DescriptionLabel
        '
        Me.CarEdit_DescriptionLabel.Location = New System.Drawing.Point(37, 67)
        Me.CarEdit_DescriptionLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CarEdit_DescriptionLabel.Name = "CarEdit_DescriptionLabel"
        Me.CarEdit_DescriptionLabel.Size = New System.Drawing.Size(148, 21)
        Me.CarEdit_DescriptionLabel.TabIndex = 58
        Me.CarEdit_DescriptionLabel.Text = "Περιγραφή:"
        Me.CarEdit_DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CarEdit_PlateTextBox
        '
        Me.CarEdit_PlateTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CarEdit_PlateTextBox.Location = New System.Drawing.Point(193, 31)
        Me.CarEdit_PlateTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.CarEdit_PlateTextBox.MaxLength = 7
        Me.CarEdit_PlateTextBox.Name = "CarEdit_PlateTextBox"
        Me.CarEdit_PlateTextBox.Size = New System.Drawing.Size(199, 22)
        Me.CarEdit_PlateTextBox.TabIndex = 0
        '
        'CarEdit_PlateLabel
        '
        Me.CarEdit_PlateLabel.Location = New System.Drawing.Point(37, 32)
        Me.CarEdit_PlateLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CarEdit_PlateLabel.Name = "CarEdit_PlateLabel"
        Me.CarEdit_PlateLabel.Size = New System.Drawing.Size(148, 21)
        Me.CarEdit_PlateLabel.TabIndex = 56
        Me.CarEdit_PlateLabel.Text = "Πινακίδα:"
        Me.CarEdit_PlateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabsImageList
        '
        Me.TabsImageList.ImageStream = CType(resources.GetObject("TabsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabsImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.TabsImageList.Images.SetKeyName(0, "usertab_family16.png")
        Me.TabsImageList.Images.SetKeyName(1, "usertab_car16.png")
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.Location = New System.Drawing.Point(437, 461)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(69, 62)
        Me.Cancel.TabIndex = 14
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.Location = New System.Drawing.Point(360, 461)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(69, 62)
        Me.OK.TabIndex = 13
        '
        'UserEdit_Extra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(861, 536)
        Me.Controls.Add(Me.EditTabsTabControl)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserEdit_Extra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επεξεργασία πινάκων στοιχείων χρήστη"
        Me.EditTabsTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents EditTabsTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChildEdit_MothersNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_MothersNameLabel As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_FathersNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_FathersNameLabel As System.Windows.Forms.Label
    Friend WithEvents ClearBirthDateButton As System.Windows.Forms.Button
    Friend WithEvents ChildEdit_BirthDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ChildEdit_BirthDateLabel As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_FirstnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_FirstnameLabel As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_SurnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_SurnameLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CarEdit_InsuranceCompanyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CarEdit_InsuranceCompanyLabel As System.Windows.Forms.Label
    Friend WithEvents ClearInsuranceEndDateButton As System.Windows.Forms.Button
    Friend WithEvents CarEdit_InsuranceEndDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents CarEdit_InsuranceEndDateLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CarEdit_YearTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CarEdit_YearLabel As System.Windows.Forms.Label
    Friend WithEvents CarEdit_DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CarEdit_DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents CarEdit_PlateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CarEdit_PlateLabel As System.Windows.Forms.Label
    Friend WithEvents CarEdit_ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TabsImageList As System.Windows.Forms.ImageList
    Friend WithEvents ChildEdit_SchoolClassComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ChildEdit_SchoolClassLabel As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_SchoolNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_SchoolNameLabel As System.Windows.Forms.Label
    Friend WithEvents ClearSchoolEndDateButton As System.Windows.Forms.Button
    Friend WithEvents ChildEdit_SchoolEndDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ChildEdit_SchoolEndDateLabel As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_SchoolIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_SchoolIDLabel As System.Windows.Forms.Label
    Friend WithEvents CarEdit_ColorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CarEdit_TypeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_GenderComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ClearIEKRegistrationDateButton As System.Windows.Forms.Button
    Friend WithEvents ChildEdit_IEKRegistrationDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ChildEdit_IEKRegistrationDateLabel As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_UniversityIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_UniversityIDLabel As System.Windows.Forms.Label
    Friend WithEvents ClearEducationTypeButton As System.Windows.Forms.Button
    Friend WithEvents ChildEdit_EducationTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ChildEdit_EducationTypeLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ChildEdit_AFMTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_AFMLabel As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_AMKATextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildEdit_AMKALabel As System.Windows.Forms.Label
    Friend WithEvents ChildEdit_SchoolYearComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
