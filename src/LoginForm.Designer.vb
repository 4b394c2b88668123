<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm))
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.AboutRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.ForgotPassLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.OtherOptionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ConvertDateToGRToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TransferMTF4DataToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.LoginShowPassButton = New System.Windows.Forms.Button()
        Me.OtherOptionsToolStrip.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(192, 41)
        Me.PasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(293, 22)
        Me.PasswordTextBox.TabIndex = 8
        Me.PasswordTextBox.UseSystemPasswordChar = True
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(189, 9)
        Me.PasswordLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(293, 28)
        Me.PasswordLabel.TabIndex = 11
        Me.PasswordLabel.Text = "Κωδικός Εισόδου"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AboutRichTextBox
        '
        Me.AboutRichTextBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AboutRichTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AboutRichTextBox.Location = New System.Drawing.Point(0, 194)
        Me.AboutRichTextBox.Name = "AboutRichTextBox"
        Me.AboutRichTextBox.Size = New System.Drawing.Size(547, 227)
        Me.AboutRichTextBox.TabIndex = 12
        Me.AboutRichTextBox.Text = ""
        '
        'ForgotPassLinkLabel
        '
        Me.ForgotPassLinkLabel.Location = New System.Drawing.Point(365, 69)
        Me.ForgotPassLinkLabel.Name = "ForgotPassLinkLabel"
        Me.ForgotPassLinkLabel.Size = New System.Drawing.Size(163, 16)
        Me.ForgotPassLinkLabel.TabIndex = 13
        Me.ForgotPassLinkLabel.TabStop = True
        Me.ForgotPassLinkLabel.Text = "Ξέχασα τον κωδικό μου"
        Me.ForgotPassLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OtherOptionsToolStrip
        '
        Me.OtherOptionsToolStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OtherOptionsToolStrip.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.OtherOptionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConvertDateToGRToolStripButton, Me.TransferMTF4DataToolStripButton})
        Me.OtherOptionsToolStrip.Location = New System.Drawing.Point(0, 421)
        Me.OtherOptionsToolStrip.Name = "OtherOptionsToolStrip"
        Me.OtherOptionsToolStrip.Size = New System.Drawing.Size(547, 55)
        Me.OtherOptionsToolStrip.TabIndex = 17
        Me.OtherOptionsToolStrip.Text = "ToolStrip1"
        '
        'ConvertDateToGRToolStripButton
        '
        Me.ConvertDateToGRToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ConvertDateToGRToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ConvertDateToGRToolStripButton.Image = My.Resources.dateformat48
        Me.ConvertDateToGRToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ConvertDateToGRToolStripButton.Name = "ConvertDateToGRToolStripButton"
        Me.ConvertDateToGRToolStripButton.Size = New System.Drawing.Size(52, 52)
        Me.ConvertDateToGRToolStripButton.Text = "ToolStripButton2"
        Me.ConvertDateToGRToolStripButton.ToolTipText = "Μετατροπή ημερομηνιών από μορφή Μ/Η/Ε"
        '
        'TransferMTF4DataToolStripButton
        '
        Me.TransferMTF4DataToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TransferMTF4DataToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TransferMTF4DataToolStripButton.Image = My.Resources.mtf4_48
        Me.TransferMTF4DataToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TransferMTF4DataToolStripButton.Name = "TransferMTF4DataToolStripButton"
        Me.TransferMTF4DataToolStripButton.Size = New System.Drawing.Size(52, 52)
        Me.TransferMTF4DataToolStripButton.Text = "ToolStripButton1"
        Me.TransferMTF4DataToolStripButton.ToolTipText = "Μεταφορά δεδομένων από My Tax Friend 4"
        '
        'OK
        '
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.Location = New System.Drawing.Point(382, 109)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(69, 62)
        Me.OK.TabIndex = 9
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.Location = New System.Drawing.Point(459, 109)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(69, 62)
        Me.Cancel.TabIndex = 10
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = My.Resources.mytaxfriend5trans
        Me.LogoPictureBox.Location = New System.Drawing.Point(13, 13)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(4)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(171, 158)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 7
        Me.LogoPictureBox.TabStop = False
        '
        'LoginShowPassButton
        '
        Me.LoginShowPassButton.Image = CType(resources.GetObject("LoginShowPassButton.Image"), System.Drawing.Image)
        Me.LoginShowPassButton.Location = New System.Drawing.Point(491, 39)
        Me.LoginShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.LoginShowPassButton.Name = "LoginShowPassButton"
        Me.LoginShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.LoginShowPassButton.TabIndex = 18
        Me.LoginShowPassButton.UseVisualStyleBackColor = True
        '
        'LoginForm
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(547, 476)
        Me.Controls.Add(Me.LoginShowPassButton)
        Me.Controls.Add(Me.ForgotPassLinkLabel)
        Me.Controls.Add(Me.AboutRichTextBox)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.OtherOptionsToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Tax Friend: Είσοδος"
        Me.OtherOptionsToolStrip.ResumeLayout(False)
        Me.OtherOptionsToolStrip.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents AboutRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ForgotPassLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents OtherOptionsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TransferMTF4DataToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ConvertDateToGRToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LoginShowPassButton As System.Windows.Forms.Button
End Class
