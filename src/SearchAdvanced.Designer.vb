<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchAdvanced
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchAdvanced))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SearchFilterAddListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchFilterToolStrip = New System.Windows.Forms.ToolStrip()
        Me.FilterOptions_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FilterOptions_ClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchFilterAddGroupBox = New System.Windows.Forms.GroupBox()
        Me.SearchFilterAddButton = New System.Windows.Forms.Button()
        Me.SearchFilterAdd_ValueComboBox = New System.Windows.Forms.ComboBox()
        Me.SearchFilterAdd_ComparisonComboBox = New System.Windows.Forms.ComboBox()
        Me.SearchFilterAdd_FieldsComboBox = New System.Windows.Forms.ComboBox()
        Me.Filters_OKButton = New System.Windows.Forms.Button()
        Me.SearchFilterResultsGroupBox = New System.Windows.Forms.GroupBox()
        Me.SearchFilterResultsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchFilterResultsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ResultsOptions_OpenClientToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.SearchFilterResultsTotalToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ResultsOptions_FilterOnMainToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Panel1.SuspendLayout()
        Me.SearchFilterToolStrip.SuspendLayout()
        Me.SearchFilterAddGroupBox.SuspendLayout()
        Me.SearchFilterResultsGroupBox.SuspendLayout()
        Me.SearchFilterResultsToolStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SearchFilterAddListView)
        Me.Panel1.Controls.Add(Me.SearchFilterToolStrip)
        Me.Panel1.Controls.Add(Me.SearchFilterAddGroupBox)
        Me.Panel1.Controls.Add(Me.Filters_OKButton)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(592, 603)
        Me.Panel1.TabIndex = 0
        '
        'SearchFilterAddListView
        '
        Me.SearchFilterAddListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader6})
        Me.SearchFilterAddListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchFilterAddListView.FullRowSelect = True
        Me.SearchFilterAddListView.GridLines = True
        Me.SearchFilterAddListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.SearchFilterAddListView.HideSelection = False
        Me.SearchFilterAddListView.Location = New System.Drawing.Point(0, 91)
        Me.SearchFilterAddListView.Name = "SearchFilterAddListView"
        Me.SearchFilterAddListView.Size = New System.Drawing.Size(592, 465)
        Me.SearchFilterAddListView.TabIndex = 7
        Me.SearchFilterAddListView.UseCompatibleStateImageBehavior = False
        Me.SearchFilterAddListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Πεδίο"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Όρος"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Τιμή"
        '
        'SearchFilterToolStrip
        '
        Me.SearchFilterToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.SearchFilterToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilterOptions_DeleteToolStripButton, Me.FilterOptions_ClearToolStripButton})
        Me.SearchFilterToolStrip.Location = New System.Drawing.Point(0, 64)
        Me.SearchFilterToolStrip.Name = "SearchFilterToolStrip"
        Me.SearchFilterToolStrip.Size = New System.Drawing.Size(592, 27)
        Me.SearchFilterToolStrip.TabIndex = 0
        Me.SearchFilterToolStrip.Text = "ToolStrip1"
        '
        'FilterOptions_DeleteToolStripButton
        '
        Me.FilterOptions_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FilterOptions_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.FilterOptions_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FilterOptions_DeleteToolStripButton.Name = "FilterOptions_DeleteToolStripButton"
        Me.FilterOptions_DeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.FilterOptions_DeleteToolStripButton.Text = "ToolStripButton1"
        Me.FilterOptions_DeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'FilterOptions_ClearToolStripButton
        '
        Me.FilterOptions_ClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FilterOptions_ClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.FilterOptions_ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FilterOptions_ClearToolStripButton.Name = "FilterOptions_ClearToolStripButton"
        Me.FilterOptions_ClearToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.FilterOptions_ClearToolStripButton.Text = "ToolStripButton1"
        Me.FilterOptions_ClearToolStripButton.ToolTipText = "Καθαρισμός φίλτρων"
        '
        'SearchFilterAddGroupBox
        '
        Me.SearchFilterAddGroupBox.Controls.Add(Me.SearchFilterAddButton)
        Me.SearchFilterAddGroupBox.Controls.Add(Me.SearchFilterAdd_ValueComboBox)
        Me.SearchFilterAddGroupBox.Controls.Add(Me.SearchFilterAdd_ComparisonComboBox)
        Me.SearchFilterAddGroupBox.Controls.Add(Me.SearchFilterAdd_FieldsComboBox)
        Me.SearchFilterAddGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.SearchFilterAddGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.SearchFilterAddGroupBox.Name = "SearchFilterAddGroupBox"
        Me.SearchFilterAddGroupBox.Size = New System.Drawing.Size(592, 64)
        Me.SearchFilterAddGroupBox.TabIndex = 1
        Me.SearchFilterAddGroupBox.TabStop = False
        Me.SearchFilterAddGroupBox.Text = "Προσθήκη φίλτρου"
        '
        'SearchFilterAddButton
        '
        Me.SearchFilterAddButton.Image = My.Resources.Resources.add16
        Me.SearchFilterAddButton.Location = New System.Drawing.Point(558, 23)
        Me.SearchFilterAddButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SearchFilterAddButton.Name = "SearchFilterAddButton"
        Me.SearchFilterAddButton.Size = New System.Drawing.Size(27, 25)
        Me.SearchFilterAddButton.TabIndex = 6
        Me.SearchFilterAddButton.UseVisualStyleBackColor = True
        '
        'SearchFilterAdd_ValueComboBox
        '
        Me.SearchFilterAdd_ValueComboBox.FormattingEnabled = True
        Me.SearchFilterAdd_ValueComboBox.Location = New System.Drawing.Point(411, 24)
        Me.SearchFilterAdd_ValueComboBox.Name = "SearchFilterAdd_ValueComboBox"
        Me.SearchFilterAdd_ValueComboBox.Size = New System.Drawing.Size(140, 24)
        Me.SearchFilterAdd_ValueComboBox.TabIndex = 2
        '
        'SearchFilterAdd_ComparisonComboBox
        '
        Me.SearchFilterAdd_ComparisonComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SearchFilterAdd_ComparisonComboBox.FormattingEnabled = True
        Me.SearchFilterAdd_ComparisonComboBox.Location = New System.Drawing.Point(303, 24)
        Me.SearchFilterAdd_ComparisonComboBox.Name = "SearchFilterAdd_ComparisonComboBox"
        Me.SearchFilterAdd_ComparisonComboBox.Size = New System.Drawing.Size(102, 24)
        Me.SearchFilterAdd_ComparisonComboBox.TabIndex = 1
        '
        'SearchFilterAdd_FieldsComboBox
        '
        Me.SearchFilterAdd_FieldsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SearchFilterAdd_FieldsComboBox.FormattingEnabled = True
        Me.SearchFilterAdd_FieldsComboBox.Location = New System.Drawing.Point(12, 24)
        Me.SearchFilterAdd_FieldsComboBox.Name = "SearchFilterAdd_FieldsComboBox"
        Me.SearchFilterAdd_FieldsComboBox.Size = New System.Drawing.Size(285, 24)
        Me.SearchFilterAdd_FieldsComboBox.TabIndex = 0
        '
        'Filters_OKButton
        '
        Me.Filters_OKButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Filters_OKButton.Image = My.Resources.Resources.searchdatabase32
        Me.Filters_OKButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Filters_OKButton.Location = New System.Drawing.Point(0, 556)
        Me.Filters_OKButton.Name = "Filters_OKButton"
        Me.Filters_OKButton.Size = New System.Drawing.Size(592, 47)
        Me.Filters_OKButton.TabIndex = 8
        Me.Filters_OKButton.Text = "Αναζήτηση"
        Me.Filters_OKButton.UseVisualStyleBackColor = True
        '
        'SearchFilterResultsGroupBox
        '
        Me.SearchFilterResultsGroupBox.Controls.Add(Me.SearchFilterResultsListView)
        Me.SearchFilterResultsGroupBox.Controls.Add(Me.SearchFilterResultsToolStrip)
        Me.SearchFilterResultsGroupBox.Controls.Add(Me.StatusStrip1)
        Me.SearchFilterResultsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchFilterResultsGroupBox.Location = New System.Drawing.Point(592, 0)
        Me.SearchFilterResultsGroupBox.Name = "SearchFilterResultsGroupBox"
        Me.SearchFilterResultsGroupBox.Size = New System.Drawing.Size(617, 603)
        Me.SearchFilterResultsGroupBox.TabIndex = 1
        Me.SearchFilterResultsGroupBox.TabStop = False
        Me.SearchFilterResultsGroupBox.Text = "Αποτελέσματα"
        '
        'SearchFilterResultsListView
        '
        Me.SearchFilterResultsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.SearchFilterResultsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchFilterResultsListView.FullRowSelect = True
        Me.SearchFilterResultsListView.GridLines = True
        Me.SearchFilterResultsListView.HideSelection = False
        Me.SearchFilterResultsListView.Location = New System.Drawing.Point(3, 45)
        Me.SearchFilterResultsListView.Name = "SearchFilterResultsListView"
        Me.SearchFilterResultsListView.Size = New System.Drawing.Size(611, 529)
        Me.SearchFilterResultsListView.TabIndex = 7
        Me.SearchFilterResultsListView.UseCompatibleStateImageBehavior = False
        Me.SearchFilterResultsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Index"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Επώνυμο"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Όνομα"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Όνομα πατέρα"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ΑΦΜ"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "AMKA"
        '
        'SearchFilterResultsToolStrip
        '
        Me.SearchFilterResultsToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.SearchFilterResultsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResultsOptions_OpenClientToolStripButton, Me.ResultsOptions_FilterOnMainToolStripButton})
        Me.SearchFilterResultsToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.SearchFilterResultsToolStrip.Name = "SearchFilterResultsToolStrip"
        Me.SearchFilterResultsToolStrip.Size = New System.Drawing.Size(611, 27)
        Me.SearchFilterResultsToolStrip.TabIndex = 0
        Me.SearchFilterResultsToolStrip.Text = "ToolStrip1"
        '
        'ResultsOptions_OpenClientToolStripButton
        '
        Me.ResultsOptions_OpenClientToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResultsOptions_OpenClientToolStripButton.Image = My.Resources.Resources.edit16
        Me.ResultsOptions_OpenClientToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResultsOptions_OpenClientToolStripButton.Name = "ResultsOptions_OpenClientToolStripButton"
        Me.ResultsOptions_OpenClientToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ResultsOptions_OpenClientToolStripButton.Text = "ToolStripButton1"
        Me.ResultsOptions_OpenClientToolStripButton.ToolTipText = "Άνοιγμα καρτέλας χρήστη"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchFilterResultsTotalToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 574)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(611, 26)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SearchFilterResultsTotalToolStripStatusLabel
        '
        Me.SearchFilterResultsTotalToolStripStatusLabel.Name = "SearchFilterResultsTotalToolStripStatusLabel"
        Me.SearchFilterResultsTotalToolStripStatusLabel.Size = New System.Drawing.Size(119, 20)
        Me.SearchFilterResultsTotalToolStripStatusLabel.Text = "0 αποτελέσματα"
        '
        'ResultsOptions_FilterOnMainToolStripButton
        '
        Me.ResultsOptions_FilterOnMainToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResultsOptions_FilterOnMainToolStripButton.Image = My.Resources.Resources.ok16
        Me.ResultsOptions_FilterOnMainToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResultsOptions_FilterOnMainToolStripButton.Name = "ResultsOptions_FilterOnMainToolStripButton"
        Me.ResultsOptions_FilterOnMainToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ResultsOptions_FilterOnMainToolStripButton.Text = "ToolStripButton1"
        Me.ResultsOptions_FilterOnMainToolStripButton.ToolTipText = "Εμφάνιση χρήστη στο κύριο παράθυρο"
        '
        'SearchAdvanced
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1209, 603)
        Me.Controls.Add(Me.SearchFilterResultsGroupBox)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SearchAdvanced"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Αναζήτηση σε όλα τα πεδία"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SearchFilterToolStrip.ResumeLayout(False)
        Me.SearchFilterToolStrip.PerformLayout()
        Me.SearchFilterAddGroupBox.ResumeLayout(False)
        Me.SearchFilterResultsGroupBox.ResumeLayout(False)
        Me.SearchFilterResultsGroupBox.PerformLayout()
        Me.SearchFilterResultsToolStrip.ResumeLayout(False)
        Me.SearchFilterResultsToolStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents SearchFilterAddGroupBox As GroupBox
    Friend WithEvents SearchFilterAdd_ValueComboBox As ComboBox
    Friend WithEvents SearchFilterAdd_ComparisonComboBox As ComboBox
    Friend WithEvents SearchFilterAdd_FieldsComboBox As ComboBox
    Friend WithEvents SearchFilterToolStrip As ToolStrip
    Friend WithEvents SearchFilterAddButton As Button
    Friend WithEvents SearchFilterAddListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents SearchFilterResultsGroupBox As GroupBox
    Friend WithEvents SearchFilterResultsToolStrip As ToolStrip
    Friend WithEvents SearchFilterResultsListView As ListView
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents SearchFilterResultsTotalToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents Filters_OKButton As Button
    Friend WithEvents FilterOptions_DeleteToolStripButton As ToolStripButton
    Friend WithEvents ResultsOptions_OpenClientToolStripButton As ToolStripButton
    Friend WithEvents FilterOptions_ClearToolStripButton As ToolStripButton
    Friend WithEvents ResultsOptions_FilterOnMainToolStripButton As ToolStripButton
End Class
