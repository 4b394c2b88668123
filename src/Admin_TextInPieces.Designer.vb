<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Admin_TextInPieces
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Admin_TextInPieces))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Sep_VerticalLineRadioButton = New System.Windows.Forms.RadioButton()
        Me.Sep_NewlineRadioButton = New System.Windows.Forms.RadioButton()
        Me.Sep_TabRadioButton = New System.Windows.Forms.RadioButton()
        Me.SourceTextBox = New System.Windows.Forms.TextBox()
        Me.TargetListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Sep_OtherCharRadioButton = New System.Windows.Forms.RadioButton()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OKToolStripButton, Me.ClearToolStripButton, Me.ExitToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(999, 39)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 496)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(999, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Sep_OtherCharRadioButton)
        Me.GroupBox1.Controls.Add(Me.Sep_VerticalLineRadioButton)
        Me.GroupBox1.Controls.Add(Me.Sep_NewlineRadioButton)
        Me.GroupBox1.Controls.Add(Me.Sep_TabRadioButton)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(999, 76)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Διαχωρισμός βάσει..."
        '
        'Sep_VerticalLineRadioButton
        '
        Me.Sep_VerticalLineRadioButton.AutoSize = True
        Me.Sep_VerticalLineRadioButton.Location = New System.Drawing.Point(171, 33)
        Me.Sep_VerticalLineRadioButton.Name = "Sep_VerticalLineRadioButton"
        Me.Sep_VerticalLineRadioButton.Size = New System.Drawing.Size(86, 20)
        Me.Sep_VerticalLineRadioButton.TabIndex = 3
        Me.Sep_VerticalLineRadioButton.TabStop = True
        Me.Sep_VerticalLineRadioButton.Text = "- | - CHAR"
        Me.Sep_VerticalLineRadioButton.UseVisualStyleBackColor = True
        '
        'Sep_NewlineRadioButton
        '
        Me.Sep_NewlineRadioButton.AutoSize = True
        Me.Sep_NewlineRadioButton.Location = New System.Drawing.Point(73, 33)
        Me.Sep_NewlineRadioButton.Name = "Sep_NewlineRadioButton"
        Me.Sep_NewlineRadioButton.Size = New System.Drawing.Size(92, 20)
        Me.Sep_NewlineRadioButton.TabIndex = 2
        Me.Sep_NewlineRadioButton.TabStop = True
        Me.Sep_NewlineRadioButton.Text = "NEW LINE"
        Me.Sep_NewlineRadioButton.UseVisualStyleBackColor = True
        '
        'Sep_TabRadioButton
        '
        Me.Sep_TabRadioButton.AutoSize = True
        Me.Sep_TabRadioButton.Location = New System.Drawing.Point(12, 33)
        Me.Sep_TabRadioButton.Name = "Sep_TabRadioButton"
        Me.Sep_TabRadioButton.Size = New System.Drawing.Size(55, 20)
        Me.Sep_TabRadioButton.TabIndex = 1
        Me.Sep_TabRadioButton.TabStop = True
        Me.Sep_TabRadioButton.Text = "TAB"
        Me.Sep_TabRadioButton.UseVisualStyleBackColor = True
        '
        'SourceTextBox
        '
        Me.SourceTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SourceTextBox.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SourceTextBox.Location = New System.Drawing.Point(0, 115)
        Me.SourceTextBox.MaxLength = 99999999
        Me.SourceTextBox.Multiline = True
        Me.SourceTextBox.Name = "SourceTextBox"
        Me.SourceTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.SourceTextBox.Size = New System.Drawing.Size(327, 381)
        Me.SourceTextBox.TabIndex = 4
        '
        'TargetListView
        '
        Me.TargetListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.TargetListView.Dock = System.Windows.Forms.DockStyle.Right
        Me.TargetListView.FullRowSelect = True
        Me.TargetListView.GridLines = True
        Me.TargetListView.HideSelection = False
        Me.TargetListView.Location = New System.Drawing.Point(327, 115)
        Me.TargetListView.Name = "TargetListView"
        Me.TargetListView.Size = New System.Drawing.Size(672, 381)
        Me.TargetListView.TabIndex = 5
        Me.TargetListView.UseCompatibleStateImageBehavior = False
        Me.TargetListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Α/Α"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Πεδίο"
        Me.ColumnHeader2.Width = 1200
        '
        'OKToolStripButton
        '
        Me.OKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OKToolStripButton.Image = My.Resources.Resources.refresh32
        Me.OKToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OKToolStripButton.Name = "OKToolStripButton"
        Me.OKToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.OKToolStripButton.Text = "ToolStripButton1"
        Me.OKToolStripButton.ToolTipText = "Ανανέωση"
        '
        'ClearToolStripButton
        '
        Me.ClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ClearToolStripButton.Name = "ClearToolStripButton"
        Me.ClearToolStripButton.Size = New System.Drawing.Size(29, 36)
        Me.ClearToolStripButton.Text = "ToolStripButton1"
        '
        'ExitToolStripButton
        '
        Me.ExitToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExitToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExitToolStripButton.Image = My.Resources.Resources.close32
        Me.ExitToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitToolStripButton.Name = "ExitToolStripButton"
        Me.ExitToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ExitToolStripButton.Text = "ToolStripButton1"
        Me.ExitToolStripButton.ToolTipText = "Έξοδος"
        '
        'Sep_OtherCharRadioButton
        '
        Me.Sep_OtherCharRadioButton.AutoSize = True
        Me.Sep_OtherCharRadioButton.Location = New System.Drawing.Point(263, 33)
        Me.Sep_OtherCharRadioButton.Name = "Sep_OtherCharRadioButton"
        Me.Sep_OtherCharRadioButton.Size = New System.Drawing.Size(61, 20)
        Me.Sep_OtherCharRadioButton.TabIndex = 4
        Me.Sep_OtherCharRadioButton.TabStop = True
        Me.Sep_OtherCharRadioButton.Text = "Άλλο"
        Me.Sep_OtherCharRadioButton.UseVisualStyleBackColor = True
        '
        'Admin_TextInPieces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 518)
        Me.Controls.Add(Me.SourceTextBox)
        Me.Controls.Add(Me.TargetListView)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Admin_TextInPieces"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Διαχωρισμός κειμένου σε κομμάτια"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents OKToolStripButton As ToolStripButton
    Friend WithEvents ExitToolStripButton As ToolStripButton
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Sep_VerticalLineRadioButton As RadioButton
    Friend WithEvents Sep_NewlineRadioButton As RadioButton
    Friend WithEvents Sep_TabRadioButton As RadioButton
    Friend WithEvents SourceTextBox As TextBox
    Friend WithEvents TargetListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ClearToolStripButton As ToolStripButton
    Friend WithEvents Sep_OtherCharRadioButton As RadioButton
End Class
