<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserEdit_Fields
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserEdit_Fields))
        Me.FieldsGroupBox = New System.Windows.Forms.GroupBox()
        Me.FieldsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FieldsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.SelectAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SelectNoneToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectDiffToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.FieldsGroupBox.SuspendLayout()
        Me.FieldsToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'FieldsGroupBox
        '
        Me.FieldsGroupBox.Controls.Add(Me.FieldsListView)
        Me.FieldsGroupBox.Controls.Add(Me.FieldsToolStrip)
        Me.FieldsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.FieldsGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.FieldsGroupBox.Name = "FieldsGroupBox"
        Me.FieldsGroupBox.Size = New System.Drawing.Size(939, 516)
        Me.FieldsGroupBox.TabIndex = 0
        Me.FieldsGroupBox.TabStop = False
        Me.FieldsGroupBox.Text = "Επιλογή πεδίων που θα προστεθούν ή αντικατασταθούν"
        '
        'FieldsListView
        '
        Me.FieldsListView.CheckBoxes = True
        Me.FieldsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.FieldsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FieldsListView.FullRowSelect = True
        Me.FieldsListView.GridLines = True
        Me.FieldsListView.HideSelection = False
        Me.FieldsListView.Location = New System.Drawing.Point(3, 57)
        Me.FieldsListView.Name = "FieldsListView"
        Me.FieldsListView.Size = New System.Drawing.Size(933, 456)
        Me.FieldsListView.TabIndex = 0
        Me.FieldsListView.UseCompatibleStateImageBehavior = False
        Me.FieldsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Περιγραφή"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "My Tax Friend"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ΑΑΔΕ"
        '
        'FieldsToolStrip
        '
        Me.FieldsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.FieldsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllToolStripButton, Me.SelectNoneToolStripButton, Me.ToolStripSeparator1, Me.SelectDiffToolStripButton})
        Me.FieldsToolStrip.Location = New System.Drawing.Point(3, 18)
        Me.FieldsToolStrip.Name = "FieldsToolStrip"
        Me.FieldsToolStrip.Size = New System.Drawing.Size(933, 39)
        Me.FieldsToolStrip.TabIndex = 1
        Me.FieldsToolStrip.Text = "ToolStrip1"
        '
        'SelectAllToolStripButton
        '
        Me.SelectAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SelectAllToolStripButton.Image = My.Resources.Resources.selectall16
        Me.SelectAllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SelectAllToolStripButton.Name = "SelectAllToolStripButton"
        Me.SelectAllToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SelectAllToolStripButton.Text = "ToolStripButton1"
        Me.SelectAllToolStripButton.ToolTipText = "Επιλογή όλων"
        '
        'SelectNoneToolStripButton
        '
        Me.SelectNoneToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SelectNoneToolStripButton.Image = My.Resources.Resources.selectnone16
        Me.SelectNoneToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SelectNoneToolStripButton.Name = "SelectNoneToolStripButton"
        Me.SelectNoneToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SelectNoneToolStripButton.Text = "ToolStripButton2"
        Me.SelectNoneToolStripButton.ToolTipText = "Αποεπιλογή όλων"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'SelectDiffToolStripButton
        '
        Me.SelectDiffToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SelectDiffToolStripButton.Image = My.Resources.Resources.selectdiff32
        Me.SelectDiffToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SelectDiffToolStripButton.Name = "SelectDiffToolStripButton"
        Me.SelectDiffToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SelectDiffToolStripButton.Text = "ToolStripButton1"
        Me.SelectDiffToolStripButton.ToolTipText = "Επιλογή μόνο πεδίων με διαφορά"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.Location = New System.Drawing.Point(475, 523)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(69, 62)
        Me.Cancel.TabIndex = 16
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.Location = New System.Drawing.Point(398, 523)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(69, 62)
        Me.OK.TabIndex = 15
        '
        'UserEdit_Fields
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 598)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.FieldsGroupBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserEdit_Fields"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επιλογή πεδίων"
        Me.FieldsGroupBox.ResumeLayout(False)
        Me.FieldsGroupBox.PerformLayout()
        Me.FieldsToolStrip.ResumeLayout(False)
        Me.FieldsToolStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FieldsGroupBox As GroupBox
    Friend WithEvents FieldsListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents Cancel As Button
    Friend WithEvents OK As Button
    Friend WithEvents FieldsToolStrip As ToolStrip
    Friend WithEvents SelectAllToolStripButton As ToolStripButton
    Friend WithEvents SelectNoneToolStripButton As ToolStripButton
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents SelectDiffToolStripButton As ToolStripButton
End Class
