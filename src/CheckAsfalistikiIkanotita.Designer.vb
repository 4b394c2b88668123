<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckAsfalistikiIkanotita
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckAsfalistikiIkanotita))
        Me.ToolsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.StartProcedureToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LastUpdateToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.AsfalismenosGroupBox = New System.Windows.Forms.GroupBox()
        Me.UserStatusε_ExpDateLabel = New System.Windows.Forms.Label()
        Me.UserStatus_TypeLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EmmesaMeliGroupBox = New System.Windows.Forms.GroupBox()
        Me.EmmesaMeliListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolsToolStrip.SuspendLayout()
        Me.AsfalismenosGroupBox.SuspendLayout()
        Me.EmmesaMeliGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolsToolStrip
        '
        Me.ToolsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartProcedureToolStripButton, Me.LastUpdateToolStripLabel})
        Me.ToolsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolsToolStrip.Name = "ToolsToolStrip"
        Me.ToolsToolStrip.Size = New System.Drawing.Size(971, 39)
        Me.ToolsToolStrip.TabIndex = 9
        Me.ToolsToolStrip.Text = "ToolStrip1"
        '
        'StartProcedureToolStripButton
        '
        Me.StartProcedureToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StartProcedureToolStripButton.Enabled = False
        Me.StartProcedureToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.logos_efka
        Me.StartProcedureToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StartProcedureToolStripButton.Name = "StartProcedureToolStripButton"
        Me.StartProcedureToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.StartProcedureToolStripButton.Text = "ToolStripButton1"
        Me.StartProcedureToolStripButton.ToolTipText = "Εκκίνηση ελέγχου. Προσωρινά μη διαθέσιμο."
        '
        'LastUpdateToolStripLabel
        '
        Me.LastUpdateToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LastUpdateToolStripLabel.Name = "LastUpdateToolStripLabel"
        Me.LastUpdateToolStripLabel.Size = New System.Drawing.Size(113, 36)
        Me.LastUpdateToolStripLabel.Text = "ToolStripLabel1"
        '
        'AsfalismenosGroupBox
        '
        Me.AsfalismenosGroupBox.Controls.Add(Me.UserStatusε_ExpDateLabel)
        Me.AsfalismenosGroupBox.Controls.Add(Me.UserStatus_TypeLabel)
        Me.AsfalismenosGroupBox.Controls.Add(Me.Label2)
        Me.AsfalismenosGroupBox.Controls.Add(Me.Label1)
        Me.AsfalismenosGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AsfalismenosGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AsfalismenosGroupBox.Location = New System.Drawing.Point(0, 39)
        Me.AsfalismenosGroupBox.Name = "AsfalismenosGroupBox"
        Me.AsfalismenosGroupBox.Size = New System.Drawing.Size(971, 130)
        Me.AsfalismenosGroupBox.TabIndex = 10
        Me.AsfalismenosGroupBox.TabStop = False
        Me.AsfalismenosGroupBox.Text = "Ικανότητα Ασφαλισμένου"
        '
        'UserStatusε_ExpDateLabel
        '
        Me.UserStatusε_ExpDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UserStatusε_ExpDateLabel.Location = New System.Drawing.Point(266, 78)
        Me.UserStatusε_ExpDateLabel.Name = "UserStatusε_ExpDateLabel"
        Me.UserStatusε_ExpDateLabel.Size = New System.Drawing.Size(693, 25)
        Me.UserStatusε_ExpDateLabel.TabIndex = 3
        Me.UserStatusε_ExpDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserStatus_TypeLabel
        '
        Me.UserStatus_TypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UserStatus_TypeLabel.Location = New System.Drawing.Point(266, 39)
        Me.UserStatus_TypeLabel.Name = "UserStatus_TypeLabel"
        Me.UserStatus_TypeLabel.Size = New System.Drawing.Size(693, 25)
        Me.UserStatus_TypeLabel.TabIndex = 2
        Me.UserStatus_TypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(254, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Έως:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(254, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Κατάσταση:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EmmesaMeliGroupBox
        '
        Me.EmmesaMeliGroupBox.Controls.Add(Me.EmmesaMeliListView)
        Me.EmmesaMeliGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmmesaMeliGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EmmesaMeliGroupBox.Location = New System.Drawing.Point(0, 169)
        Me.EmmesaMeliGroupBox.Name = "EmmesaMeliGroupBox"
        Me.EmmesaMeliGroupBox.Size = New System.Drawing.Size(971, 274)
        Me.EmmesaMeliGroupBox.TabIndex = 11
        Me.EmmesaMeliGroupBox.TabStop = False
        Me.EmmesaMeliGroupBox.Text = "Ικανότητα έμμεσων μελών"
        '
        'EmmesaMeliListView
        '
        Me.EmmesaMeliListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.EmmesaMeliListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmmesaMeliListView.FullRowSelect = True
        Me.EmmesaMeliListView.GridLines = True
        Me.EmmesaMeliListView.HideSelection = False
        Me.EmmesaMeliListView.Location = New System.Drawing.Point(3, 18)
        Me.EmmesaMeliListView.Name = "EmmesaMeliListView"
        Me.EmmesaMeliListView.Size = New System.Drawing.Size(965, 253)
        Me.EmmesaMeliListView.TabIndex = 0
        Me.EmmesaMeliListView.UseCompatibleStateImageBehavior = False
        Me.EmmesaMeliListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Επώνυμο"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Όνομα"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Ημερ/νία γέννησης"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ασφαλιστική Ικανότητα"
        '
        'CheckAsfalistikiIkanotita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 443)
        Me.Controls.Add(Me.EmmesaMeliGroupBox)
        Me.Controls.Add(Me.AsfalismenosGroupBox)
        Me.Controls.Add(Me.ToolsToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckAsfalistikiIkanotita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Έλεγχος ασφαλιστικής ικανότητας"
        Me.ToolsToolStrip.ResumeLayout(False)
        Me.ToolsToolStrip.PerformLayout()
        Me.AsfalismenosGroupBox.ResumeLayout(False)
        Me.EmmesaMeliGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolsToolStrip As ToolStrip
    Friend WithEvents StartProcedureToolStripButton As ToolStripButton
    Friend WithEvents AsfalismenosGroupBox As GroupBox
    Friend WithEvents UserStatusε_ExpDateLabel As Label
    Friend WithEvents UserStatus_TypeLabel As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents EmmesaMeliGroupBox As GroupBox
    Friend WithEvents EmmesaMeliListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents LastUpdateToolStripLabel As ToolStripLabel
End Class
