<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KartaErgasias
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KartaErgasias))
        Me.StatisticsStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.Stats_TotalEntriesToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stats_TotalWorkTimeToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stats_TotalOrphansToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FilterGroupBox = New System.Windows.Forms.GroupBox()
        Me.ActiveWorkersOnlyCheckBox = New System.Windows.Forms.CheckBox()
        Me.Filter_SearchButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Filter_WorkerNameComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Filter_ParartimaComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Filter_DateToDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Filter_DateOptionsComboBox = New System.Windows.Forms.ComboBox()
        Me.Filter_DateFromDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.KartaErgasiasListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ActiveWorkersListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ResultsSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CalendarListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Calendar_MonthToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.Calendar_YearToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.Calendar_SearchToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Calendar_UpdateFromErganiToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.StartProcedure_DigitalCardToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StartProcedure_ActiveWorkersToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StartProcedure_CalendarToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UpdateTimeToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.DigitalCard_UpdateFromErganiButton = New System.Windows.Forms.Button()
        Me.StatisticsStatusStrip.SuspendLayout()
        Me.FilterGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ResultsSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultsSplitContainer.Panel1.SuspendLayout()
        Me.ResultsSplitContainer.Panel2.SuspendLayout()
        Me.ResultsSplitContainer.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolsToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatisticsStatusStrip
        '
        Me.StatisticsStatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatisticsStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stats_TotalEntriesToolStripStatusLabel, Me.Stats_TotalWorkTimeToolStripStatusLabel, Me.Stats_TotalOrphansToolStripStatusLabel})
        Me.StatisticsStatusStrip.Location = New System.Drawing.Point(0, 691)
        Me.StatisticsStatusStrip.Name = "StatisticsStatusStrip"
        Me.StatisticsStatusStrip.Size = New System.Drawing.Size(1193, 26)
        Me.StatisticsStatusStrip.TabIndex = 11
        Me.StatisticsStatusStrip.Text = "StatusStrip1"
        '
        'Stats_TotalEntriesToolStripStatusLabel
        '
        Me.Stats_TotalEntriesToolStripStatusLabel.Name = "Stats_TotalEntriesToolStripStatusLabel"
        Me.Stats_TotalEntriesToolStripStatusLabel.Size = New System.Drawing.Size(153, 20)
        Me.Stats_TotalEntriesToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        Me.Stats_TotalEntriesToolStripStatusLabel.ToolTipText = "Συνολικές εγγραφές περιόδου"
        '
        'Stats_TotalWorkTimeToolStripStatusLabel
        '
        Me.Stats_TotalWorkTimeToolStripStatusLabel.Name = "Stats_TotalWorkTimeToolStripStatusLabel"
        Me.Stats_TotalWorkTimeToolStripStatusLabel.Size = New System.Drawing.Size(153, 20)
        Me.Stats_TotalWorkTimeToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'Stats_TotalOrphansToolStripStatusLabel
        '
        Me.Stats_TotalOrphansToolStripStatusLabel.Name = "Stats_TotalOrphansToolStripStatusLabel"
        Me.Stats_TotalOrphansToolStripStatusLabel.Size = New System.Drawing.Size(153, 20)
        Me.Stats_TotalOrphansToolStripStatusLabel.Text = "ToolStripStatusLabel2"
        '
        'FilterGroupBox
        '
        Me.FilterGroupBox.Controls.Add(Me.ActiveWorkersOnlyCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Filter_SearchButton)
        Me.FilterGroupBox.Controls.Add(Me.Label2)
        Me.FilterGroupBox.Controls.Add(Me.Filter_WorkerNameComboBox)
        Me.FilterGroupBox.Controls.Add(Me.Label1)
        Me.FilterGroupBox.Controls.Add(Me.Filter_ParartimaComboBox)
        Me.FilterGroupBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.FilterGroupBox.Location = New System.Drawing.Point(3, 18)
        Me.FilterGroupBox.Name = "FilterGroupBox"
        Me.FilterGroupBox.Size = New System.Drawing.Size(383, 149)
        Me.FilterGroupBox.TabIndex = 12
        Me.FilterGroupBox.TabStop = False
        Me.FilterGroupBox.Text = "Φίλτρα"
        '
        'ActiveWorkersOnlyCheckBox
        '
        Me.ActiveWorkersOnlyCheckBox.AutoSize = True
        Me.ActiveWorkersOnlyCheckBox.Location = New System.Drawing.Point(9, 119)
        Me.ActiveWorkersOnlyCheckBox.Name = "ActiveWorkersOnlyCheckBox"
        Me.ActiveWorkersOnlyCheckBox.Size = New System.Drawing.Size(113, 20)
        Me.ActiveWorkersOnlyCheckBox.TabIndex = 6
        Me.ActiveWorkersOnlyCheckBox.Text = "Μόνο ενεργοί"
        Me.ActiveWorkersOnlyCheckBox.UseVisualStyleBackColor = True
        '
        'Filter_SearchButton
        '
        Me.Filter_SearchButton.Image = My.Resources.Resources.searchservice32
        Me.Filter_SearchButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Filter_SearchButton.Location = New System.Drawing.Point(269, 24)
        Me.Filter_SearchButton.Name = "Filter_SearchButton"
        Me.Filter_SearchButton.Size = New System.Drawing.Size(102, 57)
        Me.Filter_SearchButton.TabIndex = 5
        Me.Filter_SearchButton.Text = "Αναζήτηση"
        Me.Filter_SearchButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Filter_SearchButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Εργαζόμενος"
        '
        'Filter_WorkerNameComboBox
        '
        Me.Filter_WorkerNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Filter_WorkerNameComboBox.FormattingEnabled = True
        Me.Filter_WorkerNameComboBox.Location = New System.Drawing.Point(6, 89)
        Me.Filter_WorkerNameComboBox.Name = "Filter_WorkerNameComboBox"
        Me.Filter_WorkerNameComboBox.Size = New System.Drawing.Size(371, 24)
        Me.Filter_WorkerNameComboBox.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Παράρτημα"
        '
        'Filter_ParartimaComboBox
        '
        Me.Filter_ParartimaComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Filter_ParartimaComboBox.FormattingEnabled = True
        Me.Filter_ParartimaComboBox.Location = New System.Drawing.Point(6, 43)
        Me.Filter_ParartimaComboBox.Name = "Filter_ParartimaComboBox"
        Me.Filter_ParartimaComboBox.Size = New System.Drawing.Size(116, 24)
        Me.Filter_ParartimaComboBox.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DigitalCard_UpdateFromErganiButton)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Filter_DateToDateTimePicker)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Filter_DateOptionsComboBox)
        Me.GroupBox1.Controls.Add(Me.Filter_DateFromDateTimePicker)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1187, 52)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ημερομηνίες"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(434, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Έως"
        '
        'Filter_DateToDateTimePicker
        '
        Me.Filter_DateToDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Filter_DateToDateTimePicker.Location = New System.Drawing.Point(472, 19)
        Me.Filter_DateToDateTimePicker.Name = "Filter_DateToDateTimePicker"
        Me.Filter_DateToDateTimePicker.Size = New System.Drawing.Size(124, 22)
        Me.Filter_DateToDateTimePicker.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(266, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Από"
        '
        'Filter_DateOptionsComboBox
        '
        Me.Filter_DateOptionsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Filter_DateOptionsComboBox.FormattingEnabled = True
        Me.Filter_DateOptionsComboBox.Items.AddRange(New Object() {"ΟΛΑ", "Σήμερα", "Αυτή την εβδομάδα", "Αυτόν τον μήνα", "Προηγούμενο μήνα", "Αυτό το τρίμηνο", "Αυτό το εξάμηνο", "Φέτος"})
        Me.Filter_DateOptionsComboBox.Location = New System.Drawing.Point(6, 19)
        Me.Filter_DateOptionsComboBox.Name = "Filter_DateOptionsComboBox"
        Me.Filter_DateOptionsComboBox.Size = New System.Drawing.Size(254, 24)
        Me.Filter_DateOptionsComboBox.TabIndex = 1
        '
        'Filter_DateFromDateTimePicker
        '
        Me.Filter_DateFromDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Filter_DateFromDateTimePicker.Location = New System.Drawing.Point(304, 19)
        Me.Filter_DateFromDateTimePicker.Name = "Filter_DateFromDateTimePicker"
        Me.Filter_DateFromDateTimePicker.Size = New System.Drawing.Size(124, 22)
        Me.Filter_DateFromDateTimePicker.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.KartaErgasiasListView)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1193, 241)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Δεδομένα Ψηφιακής Κάρτας Εργασίας"
        '
        'KartaErgasiasListView
        '
        Me.KartaErgasiasListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.KartaErgasiasListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KartaErgasiasListView.FullRowSelect = True
        Me.KartaErgasiasListView.GridLines = True
        Me.KartaErgasiasListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.KartaErgasiasListView.HideSelection = False
        Me.KartaErgasiasListView.Location = New System.Drawing.Point(3, 70)
        Me.KartaErgasiasListView.Name = "KartaErgasiasListView"
        Me.KartaErgasiasListView.ShowItemToolTips = True
        Me.KartaErgasiasListView.Size = New System.Drawing.Size(1187, 168)
        Me.KartaErgasiasListView.TabIndex = 0
        Me.KartaErgasiasListView.UseCompatibleStateImageBehavior = False
        Me.KartaErgasiasListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Παράρτημα"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ΑΦΜ"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Επώνυμο"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Όνομα"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Εργασία Από"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Εργασία Έως"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Διάρκεια εργασίας"
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "index"
        Me.ColumnHeader23.Width = 0
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Οργάνωση Χρόνου Εργασίας"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.FilterGroupBox)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 39)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1193, 170)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Επιλογές"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ActiveWorkersListView)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(386, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(804, 149)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ενεργοί Εργαζόμενοι"
        '
        'ActiveWorkersListView
        '
        Me.ActiveWorkersListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader13})
        Me.ActiveWorkersListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActiveWorkersListView.FullRowSelect = True
        Me.ActiveWorkersListView.GridLines = True
        Me.ActiveWorkersListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ActiveWorkersListView.HideSelection = False
        Me.ActiveWorkersListView.Location = New System.Drawing.Point(3, 18)
        Me.ActiveWorkersListView.Name = "ActiveWorkersListView"
        Me.ActiveWorkersListView.Size = New System.Drawing.Size(798, 128)
        Me.ActiveWorkersListView.TabIndex = 0
        Me.ActiveWorkersListView.UseCompatibleStateImageBehavior = False
        Me.ActiveWorkersListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Παράρτημα"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ΑΦΜ"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Επώνυμο"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Όνομα"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Όνομα πατέρα"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Ημερ/νία πρόσληψης"
        '
        'ResultsSplitContainer
        '
        Me.ResultsSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultsSplitContainer.Location = New System.Drawing.Point(0, 209)
        Me.ResultsSplitContainer.Name = "ResultsSplitContainer"
        Me.ResultsSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'ResultsSplitContainer.Panel1
        '
        Me.ResultsSplitContainer.Panel1.Controls.Add(Me.GroupBox2)
        '
        'ResultsSplitContainer.Panel2
        '
        Me.ResultsSplitContainer.Panel2.Controls.Add(Me.GroupBox5)
        Me.ResultsSplitContainer.Size = New System.Drawing.Size(1193, 482)
        Me.ResultsSplitContainer.SplitterDistance = 241
        Me.ResultsSplitContainer.TabIndex = 16
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CalendarListView)
        Me.GroupBox5.Controls.Add(Me.ToolStrip1)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1193, 237)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Δεδομένα Ψηφιακής Οργάνωσης Χρόνου Εργασίας"
        '
        'CalendarListView
        '
        Me.CalendarListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader25})
        Me.CalendarListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalendarListView.FullRowSelect = True
        Me.CalendarListView.GridLines = True
        Me.CalendarListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.CalendarListView.HideSelection = False
        Me.CalendarListView.Location = New System.Drawing.Point(3, 46)
        Me.CalendarListView.Name = "CalendarListView"
        Me.CalendarListView.ShowItemToolTips = True
        Me.CalendarListView.Size = New System.Drawing.Size(1187, 188)
        Me.CalendarListView.TabIndex = 0
        Me.CalendarListView.UseCompatibleStateImageBehavior = False
        Me.CalendarListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Παράρτημα"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "ΑΦΜ"
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Επώνυμο"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Όνομα"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Ημερομηνία"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Ψηφιακή Οργάνωση Χρόνου Εργασίας"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Ψηφιακή Κάρτα"
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Διάλειμμα"
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Απασχόληση"
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Ψηφιακή Κάρτα Εργασίας"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.Calendar_MonthToolStripComboBox, Me.ToolStripLabel2, Me.Calendar_YearToolStripComboBox, Me.Calendar_SearchToolStripButton, Me.Calendar_UpdateFromErganiToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1187, 28)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(58, 25)
        Me.ToolStripLabel1.Text = "Μήνας:"
        '
        'Calendar_MonthToolStripComboBox
        '
        Me.Calendar_MonthToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Calendar_MonthToolStripComboBox.Name = "Calendar_MonthToolStripComboBox"
        Me.Calendar_MonthToolStripComboBox.Size = New System.Drawing.Size(121, 28)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(44, 25)
        Me.ToolStripLabel2.Text = "Έτος:"
        '
        'Calendar_YearToolStripComboBox
        '
        Me.Calendar_YearToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Calendar_YearToolStripComboBox.Name = "Calendar_YearToolStripComboBox"
        Me.Calendar_YearToolStripComboBox.Size = New System.Drawing.Size(121, 28)
        '
        'Calendar_SearchToolStripButton
        '
        Me.Calendar_SearchToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Calendar_SearchToolStripButton.Image = My.Resources.Resources.searchservice32
        Me.Calendar_SearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Calendar_SearchToolStripButton.Name = "Calendar_SearchToolStripButton"
        Me.Calendar_SearchToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.Calendar_SearchToolStripButton.Text = "Αναζήτηση"
        '
        'Calendar_UpdateFromErganiToolStripButton
        '
        Me.Calendar_UpdateFromErganiToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Calendar_UpdateFromErganiToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Calendar_UpdateFromErganiToolStripButton.Image = My.Resources.Resources.ergani_calendar
        Me.Calendar_UpdateFromErganiToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Calendar_UpdateFromErganiToolStripButton.Name = "Calendar_UpdateFromErganiToolStripButton"
        Me.Calendar_UpdateFromErganiToolStripButton.Size = New System.Drawing.Size(29, 25)
        Me.Calendar_UpdateFromErganiToolStripButton.Text = "ToolStripButton1"
        Me.Calendar_UpdateFromErganiToolStripButton.ToolTipText = "Άντληση δεδομένων ψηφιακής οργάνωσης χρόνου εργασίας"
        '
        'ToolsToolStrip
        '
        Me.ToolsToolStrip.BackgroundImage = My.Resources.Resources.logos_ergani_wide
        Me.ToolsToolStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartProcedure_DigitalCardToolStripButton, Me.StartProcedure_ActiveWorkersToolStripButton, Me.StartProcedure_CalendarToolStripButton, Me.UpdateTimeToolStripComboBox})
        Me.ToolsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolsToolStrip.Name = "ToolsToolStrip"
        Me.ToolsToolStrip.Size = New System.Drawing.Size(1193, 39)
        Me.ToolsToolStrip.TabIndex = 10
        Me.ToolsToolStrip.Text = "ToolStrip1"
        '
        'StartProcedure_DigitalCardToolStripButton
        '
        Me.StartProcedure_DigitalCardToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StartProcedure_DigitalCardToolStripButton.Image = CType(resources.GetObject("StartProcedure_DigitalCardToolStripButton.Image"), System.Drawing.Image)
        Me.StartProcedure_DigitalCardToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StartProcedure_DigitalCardToolStripButton.Name = "StartProcedure_DigitalCardToolStripButton"
        Me.StartProcedure_DigitalCardToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.StartProcedure_DigitalCardToolStripButton.Text = "ToolStripButton1"
        Me.StartProcedure_DigitalCardToolStripButton.ToolTipText = "Άντληση δεδομένων ψηφιακής κάρτας εργασίας"
        '
        'StartProcedure_ActiveWorkersToolStripButton
        '
        Me.StartProcedure_ActiveWorkersToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StartProcedure_ActiveWorkersToolStripButton.Image = My.Resources.Resources.ergani_activeworkers32
        Me.StartProcedure_ActiveWorkersToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StartProcedure_ActiveWorkersToolStripButton.Name = "StartProcedure_ActiveWorkersToolStripButton"
        Me.StartProcedure_ActiveWorkersToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.StartProcedure_ActiveWorkersToolStripButton.Text = "ToolStripButton1"
        Me.StartProcedure_ActiveWorkersToolStripButton.ToolTipText = "Άντληση δεδομένων ενεργών εργαζόμενων"
        '
        'StartProcedure_CalendarToolStripButton
        '
        Me.StartProcedure_CalendarToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StartProcedure_CalendarToolStripButton.Image = My.Resources.Resources.ergani_calendar
        Me.StartProcedure_CalendarToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StartProcedure_CalendarToolStripButton.Name = "StartProcedure_CalendarToolStripButton"
        Me.StartProcedure_CalendarToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.StartProcedure_CalendarToolStripButton.Text = "ToolStripButton1"
        Me.StartProcedure_CalendarToolStripButton.ToolTipText = "Άντληση δεδομένων ψηφιακής οργάνωσης χρόνου εργασίας"
        '
        'UpdateTimeToolStripComboBox
        '
        Me.UpdateTimeToolStripComboBox.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UpdateTimeToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UpdateTimeToolStripComboBox.DropDownWidth = 400
        Me.UpdateTimeToolStripComboBox.Name = "UpdateTimeToolStripComboBox"
        Me.UpdateTimeToolStripComboBox.Size = New System.Drawing.Size(400, 39)
        Me.UpdateTimeToolStripComboBox.ToolTipText = "Τελευταία ενημέρωση δεδομένων"
        '
        'DigitalCard_UpdateFromErganiButton
        '
        Me.DigitalCard_UpdateFromErganiButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.DigitalCard_UpdateFromErganiButton.Image = My.Resources.Resources.ergani_digitalcard32
        Me.DigitalCard_UpdateFromErganiButton.Location = New System.Drawing.Point(1153, 18)
        Me.DigitalCard_UpdateFromErganiButton.Name = "DigitalCard_UpdateFromErganiButton"
        Me.DigitalCard_UpdateFromErganiButton.Size = New System.Drawing.Size(31, 31)
        Me.DigitalCard_UpdateFromErganiButton.TabIndex = 5
        Me.DigitalCard_UpdateFromErganiButton.UseVisualStyleBackColor = True
        '
        'KartaErgasias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1193, 717)
        Me.Controls.Add(Me.ResultsSplitContainer)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.StatisticsStatusStrip)
        Me.Controls.Add(Me.ToolsToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "KartaErgasias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ψηφιακή κάρτα εργασίας"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatisticsStatusStrip.ResumeLayout(False)
        Me.StatisticsStatusStrip.PerformLayout()
        Me.FilterGroupBox.ResumeLayout(False)
        Me.FilterGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResultsSplitContainer.Panel1.ResumeLayout(False)
        Me.ResultsSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.ResultsSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultsSplitContainer.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolsToolStrip.ResumeLayout(False)
        Me.ToolsToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolsToolStrip As ToolStrip
    Friend WithEvents StartProcedure_DigitalCardToolStripButton As ToolStripButton
    Friend WithEvents StatisticsStatusStrip As StatusStrip
    Friend WithEvents Stats_TotalEntriesToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents FilterGroupBox As GroupBox
    Friend WithEvents Filter_SearchButton As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Filter_DateToDateTimePicker As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents Filter_DateOptionsComboBox As ComboBox
    Friend WithEvents Filter_DateFromDateTimePicker As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Filter_WorkerNameComboBox As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Filter_ParartimaComboBox As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents KartaErgasiasListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents StartProcedure_ActiveWorkersToolStripButton As ToolStripButton
    Friend WithEvents ActiveWorkersOnlyCheckBox As CheckBox
    Friend WithEvents StartProcedure_CalendarToolStripButton As ToolStripButton
    Friend WithEvents Stats_TotalWorkTimeToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents Stats_TotalOrphansToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents ActiveWorkersListView As ListView
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ResultsSplitContainer As SplitContainer
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents CalendarListView As ListView
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents Calendar_MonthToolStripComboBox As ToolStripComboBox
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents Calendar_YearToolStripComboBox As ToolStripComboBox
    Friend WithEvents Calendar_SearchToolStripButton As ToolStripButton
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents UpdateTimeToolStripComboBox As ToolStripComboBox
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents Calendar_UpdateFromErganiToolStripButton As ToolStripButton
    Friend WithEvents DigitalCard_UpdateFromErganiButton As Button
End Class
