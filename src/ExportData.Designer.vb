<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportData))
        Me.ExportData_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.DoExport_XSLXToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DoExport_CSVToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AllFieldsGroupBox = New System.Windows.Forms.GroupBox()
        Me.AllFieldsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.AllFields_SelectAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AllFields_SelectNoneToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AllFields_MoveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportDataSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.ExportFieldsGroupBox = New System.Windows.Forms.GroupBox()
        Me.ExportFieldsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ExportFields_MoveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportFields_SelectNoneToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportFields_SelectAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportFields_MoveDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportFields_MoveUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DoExport_HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportData_ToolStrip.SuspendLayout()
        Me.AllFieldsGroupBox.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.ExportDataSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportDataSplitContainer.Panel1.SuspendLayout()
        Me.ExportDataSplitContainer.Panel2.SuspendLayout()
        Me.ExportDataSplitContainer.SuspendLayout()
        Me.ExportFieldsGroupBox.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExportData_ToolStrip
        '
        Me.ExportData_ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ExportData_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DoExport_XSLXToolStripButton, Me.DoExport_CSVToolStripButton, Me.DoExport_HelpToolStripButton})
        Me.ExportData_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ExportData_ToolStrip.Name = "ExportData_ToolStrip"
        Me.ExportData_ToolStrip.Size = New System.Drawing.Size(971, 39)
        Me.ExportData_ToolStrip.TabIndex = 0
        Me.ExportData_ToolStrip.Text = "ToolStrip1"
        '
        'DoExport_XSLXToolStripButton
        '
        Me.DoExport_XSLXToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DoExport_XSLXToolStripButton.Image = My.Resources.Resources.export_xlsx
        Me.DoExport_XSLXToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DoExport_XSLXToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DoExport_XSLXToolStripButton.Name = "DoExport_XSLXToolStripButton"
        Me.DoExport_XSLXToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.DoExport_XSLXToolStripButton.Text = "ToolStripButton1"
        Me.DoExport_XSLXToolStripButton.ToolTipText = "Εξαγωγή σε αρχείο Excel"
        '
        'DoExport_CSVToolStripButton
        '
        Me.DoExport_CSVToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DoExport_CSVToolStripButton.Image = My.Resources.Resources.export_csv
        Me.DoExport_CSVToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DoExport_CSVToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DoExport_CSVToolStripButton.Name = "DoExport_CSVToolStripButton"
        Me.DoExport_CSVToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.DoExport_CSVToolStripButton.Text = "ExportToolStripButton"
        Me.DoExport_CSVToolStripButton.ToolTipText = "Εξαγωγή σε CSV"
        '
        'AllFieldsGroupBox
        '
        Me.AllFieldsGroupBox.Controls.Add(Me.AllFieldsListView)
        Me.AllFieldsGroupBox.Controls.Add(Me.ToolStrip1)
        Me.AllFieldsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AllFieldsGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.AllFieldsGroupBox.Name = "AllFieldsGroupBox"
        Me.AllFieldsGroupBox.Size = New System.Drawing.Size(478, 601)
        Me.AllFieldsGroupBox.TabIndex = 1
        Me.AllFieldsGroupBox.TabStop = False
        Me.AllFieldsGroupBox.Text = "Διαθέσιμα πεδία"
        '
        'AllFieldsListView
        '
        Me.AllFieldsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.AllFieldsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AllFieldsListView.FullRowSelect = True
        Me.AllFieldsListView.GridLines = True
        Me.AllFieldsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.AllFieldsListView.HideSelection = False
        Me.AllFieldsListView.Location = New System.Drawing.Point(3, 45)
        Me.AllFieldsListView.Name = "AllFieldsListView"
        Me.AllFieldsListView.Size = New System.Drawing.Size(472, 553)
        Me.AllFieldsListView.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.AllFieldsListView.TabIndex = 0
        Me.AllFieldsListView.UseCompatibleStateImageBehavior = False
        Me.AllFieldsListView.View = System.Windows.Forms.View.Details
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllFields_SelectAllToolStripButton, Me.AllFields_SelectNoneToolStripButton, Me.AllFields_MoveToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(472, 27)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "Εξαγωγή δεδομένων"
        '
        'AllFields_SelectAllToolStripButton
        '
        Me.AllFields_SelectAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AllFields_SelectAllToolStripButton.Image = My.Resources.Resources.selectall16
        Me.AllFields_SelectAllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AllFields_SelectAllToolStripButton.Name = "AllFields_SelectAllToolStripButton"
        Me.AllFields_SelectAllToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.AllFields_SelectAllToolStripButton.Text = "ToolStripButton2"
        Me.AllFields_SelectAllToolStripButton.ToolTipText = "Επιλογή όλων"
        '
        'AllFields_SelectNoneToolStripButton
        '
        Me.AllFields_SelectNoneToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AllFields_SelectNoneToolStripButton.Image = My.Resources.Resources.selectnone16
        Me.AllFields_SelectNoneToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AllFields_SelectNoneToolStripButton.Name = "AllFields_SelectNoneToolStripButton"
        Me.AllFields_SelectNoneToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.AllFields_SelectNoneToolStripButton.Text = "ToolStripButton2"
        Me.AllFields_SelectNoneToolStripButton.ToolTipText = "Αποεπιλογή όλων"
        '
        'AllFields_MoveToolStripButton
        '
        Me.AllFields_MoveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.AllFields_MoveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AllFields_MoveToolStripButton.Image = My.Resources.Resources.arrow_forward
        Me.AllFields_MoveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AllFields_MoveToolStripButton.Name = "AllFields_MoveToolStripButton"
        Me.AllFields_MoveToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.AllFields_MoveToolStripButton.Text = "ToolStripButton2"
        Me.AllFields_MoveToolStripButton.ToolTipText = "Μεταφορά στα πεδία προς εξαγωγή"
        '
        'ExportDataSplitContainer
        '
        Me.ExportDataSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExportDataSplitContainer.Location = New System.Drawing.Point(0, 39)
        Me.ExportDataSplitContainer.Name = "ExportDataSplitContainer"
        '
        'ExportDataSplitContainer.Panel1
        '
        Me.ExportDataSplitContainer.Panel1.Controls.Add(Me.AllFieldsGroupBox)
        '
        'ExportDataSplitContainer.Panel2
        '
        Me.ExportDataSplitContainer.Panel2.Controls.Add(Me.ExportFieldsGroupBox)
        Me.ExportDataSplitContainer.Size = New System.Drawing.Size(971, 601)
        Me.ExportDataSplitContainer.SplitterDistance = 478
        Me.ExportDataSplitContainer.TabIndex = 2
        '
        'ExportFieldsGroupBox
        '
        Me.ExportFieldsGroupBox.Controls.Add(Me.ExportFieldsListView)
        Me.ExportFieldsGroupBox.Controls.Add(Me.ToolStrip2)
        Me.ExportFieldsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExportFieldsGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.ExportFieldsGroupBox.Name = "ExportFieldsGroupBox"
        Me.ExportFieldsGroupBox.Size = New System.Drawing.Size(489, 601)
        Me.ExportFieldsGroupBox.TabIndex = 2
        Me.ExportFieldsGroupBox.TabStop = False
        Me.ExportFieldsGroupBox.Text = "Πεδία προς εξαγωγή"
        '
        'ExportFieldsListView
        '
        Me.ExportFieldsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ExportFieldsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExportFieldsListView.FullRowSelect = True
        Me.ExportFieldsListView.GridLines = True
        Me.ExportFieldsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ExportFieldsListView.HideSelection = False
        Me.ExportFieldsListView.Location = New System.Drawing.Point(3, 45)
        Me.ExportFieldsListView.Name = "ExportFieldsListView"
        Me.ExportFieldsListView.Size = New System.Drawing.Size(483, 553)
        Me.ExportFieldsListView.TabIndex = 0
        Me.ExportFieldsListView.UseCompatibleStateImageBehavior = False
        Me.ExportFieldsListView.View = System.Windows.Forms.View.Details
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportFields_MoveToolStripButton, Me.ExportFields_SelectNoneToolStripButton, Me.ExportFields_SelectAllToolStripButton, Me.ToolStripSeparator1, Me.ExportFields_MoveDownToolStripButton, Me.ExportFields_MoveUpToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(483, 27)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "Εξαγωγή δεδομένων"
        '
        'ExportFields_MoveToolStripButton
        '
        Me.ExportFields_MoveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportFields_MoveToolStripButton.Image = My.Resources.Resources.arrow_back
        Me.ExportFields_MoveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportFields_MoveToolStripButton.Name = "ExportFields_MoveToolStripButton"
        Me.ExportFields_MoveToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ExportFields_MoveToolStripButton.Text = "ToolStripButton2"
        Me.ExportFields_MoveToolStripButton.ToolTipText = "Μεταφορά στα διαθέσιμα πεδία"
        '
        'ExportFields_SelectNoneToolStripButton
        '
        Me.ExportFields_SelectNoneToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExportFields_SelectNoneToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportFields_SelectNoneToolStripButton.Image = My.Resources.Resources.selectnone16
        Me.ExportFields_SelectNoneToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportFields_SelectNoneToolStripButton.Name = "ExportFields_SelectNoneToolStripButton"
        Me.ExportFields_SelectNoneToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ExportFields_SelectNoneToolStripButton.Text = "ToolStripButton2"
        Me.ExportFields_SelectNoneToolStripButton.ToolTipText = "Αποεπιλογή όλων"
        '
        'ExportFields_SelectAllToolStripButton
        '
        Me.ExportFields_SelectAllToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExportFields_SelectAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportFields_SelectAllToolStripButton.Image = My.Resources.Resources.selectall16
        Me.ExportFields_SelectAllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportFields_SelectAllToolStripButton.Name = "ExportFields_SelectAllToolStripButton"
        Me.ExportFields_SelectAllToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ExportFields_SelectAllToolStripButton.Text = "ToolStripButton2"
        Me.ExportFields_SelectAllToolStripButton.ToolTipText = "Επιλογή όλων"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ExportFields_MoveDownToolStripButton
        '
        Me.ExportFields_MoveDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExportFields_MoveDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportFields_MoveDownToolStripButton.Image = My.Resources.Resources.sort_down16
        Me.ExportFields_MoveDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportFields_MoveDownToolStripButton.Name = "ExportFields_MoveDownToolStripButton"
        Me.ExportFields_MoveDownToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ExportFields_MoveDownToolStripButton.Text = "ToolStripButton3"
        Me.ExportFields_MoveDownToolStripButton.ToolTipText = "Μετακίνηση κάτω"
        '
        'ExportFields_MoveUpToolStripButton
        '
        Me.ExportFields_MoveUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExportFields_MoveUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportFields_MoveUpToolStripButton.Image = My.Resources.Resources.sort_up16
        Me.ExportFields_MoveUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportFields_MoveUpToolStripButton.Name = "ExportFields_MoveUpToolStripButton"
        Me.ExportFields_MoveUpToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ExportFields_MoveUpToolStripButton.Text = "ToolStripButton2"
        Me.ExportFields_MoveUpToolStripButton.ToolTipText = "Μετακίνηση πάνω"
        '
        'DoExport_HelpToolStripButton
        '
        Me.DoExport_HelpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DoExport_HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DoExport_HelpToolStripButton.Image = My.Resources.Resources.help32
        Me.DoExport_HelpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DoExport_HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DoExport_HelpToolStripButton.Name = "DoExport_HelpToolStripButton"
        Me.DoExport_HelpToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.DoExport_HelpToolStripButton.Text = "ToolStripButton1"
        Me.DoExport_HelpToolStripButton.ToolTipText = "Βοήθεια"
        '
        'ExportData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 640)
        Me.Controls.Add(Me.ExportDataSplitContainer)
        Me.Controls.Add(Me.ExportData_ToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ExportData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εξαγωγή δεδομένων"
        Me.ExportData_ToolStrip.ResumeLayout(False)
        Me.ExportData_ToolStrip.PerformLayout()
        Me.AllFieldsGroupBox.ResumeLayout(False)
        Me.AllFieldsGroupBox.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ExportDataSplitContainer.Panel1.ResumeLayout(False)
        Me.ExportDataSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.ExportDataSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportDataSplitContainer.ResumeLayout(False)
        Me.ExportFieldsGroupBox.ResumeLayout(False)
        Me.ExportFieldsGroupBox.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ExportData_ToolStrip As ToolStrip
    Friend WithEvents DoExport_CSVToolStripButton As ToolStripButton
    Friend WithEvents AllFieldsGroupBox As GroupBox
    Friend WithEvents AllFieldsListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents AllFields_SelectAllToolStripButton As ToolStripButton
    Friend WithEvents AllFields_SelectNoneToolStripButton As ToolStripButton
    Friend WithEvents AllFields_MoveToolStripButton As ToolStripButton
    Friend WithEvents ExportDataSplitContainer As SplitContainer
    Friend WithEvents ExportFieldsGroupBox As GroupBox
    Friend WithEvents ExportFieldsListView As ListView
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ExportFields_SelectAllToolStripButton As ToolStripButton
    Friend WithEvents ExportFields_SelectNoneToolStripButton As ToolStripButton
    Friend WithEvents ExportFields_MoveToolStripButton As ToolStripButton
    Friend WithEvents ExportFields_MoveDownToolStripButton As ToolStripButton
    Friend WithEvents ExportFields_MoveUpToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents DoExport_XSLXToolStripButton As ToolStripButton
    Friend WithEvents DoExport_HelpToolStripButton As ToolStripButton
End Class
