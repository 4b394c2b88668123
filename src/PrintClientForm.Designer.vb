<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintClientForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintClientForm))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LoadToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SelectFontToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenExternalToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FormInsertFieldToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.FormInsertFieldToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FormInfoGroupbox = New System.Windows.Forms.GroupBox()
        Me.ClientFormsInfoLabel = New System.Windows.Forms.Label()
        Me.ClientFormNoteLabel = New System.Windows.Forms.Label()
        Me.FormTextRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.FormClientFontDialog = New System.Windows.Forms.FontDialog()
        Me.FormClientOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1.SuspendLayout
        Me.FormInfoGroupbox.SuspendLayout
        Me.SuspendLayout
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.LoadToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.RefreshToolStripButton, Me.SelectFontToolStripButton, Me.OpenExternalToolStripButton, Me.PrintToolStripButton, Me.ToolStripSeparator2, Me.FormInsertFieldToolStripComboBox, Me.FormInsertFieldToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(957, 39)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.newfile32
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NewToolStripButton.Text = "ToolStripButton1"
        Me.NewToolStripButton.ToolTipText = "Δημιουργία φόρμας"
        '
        'LoadToolStripButton
        '
        Me.LoadToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LoadToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.openfile32
        Me.LoadToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LoadToolStripButton.Name = "LoadToolStripButton"
        Me.LoadToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.LoadToolStripButton.Text = "ToolStripButton2"
        Me.LoadToolStripButton.ToolTipText = "Άνοιγμα φόρμας"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.save32
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveToolStripButton.Text = "ToolStripButton1"
        Me.SaveToolStripButton.ToolTipText = "Αποθήκευση"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'RefreshToolStripButton
        '
        Me.RefreshToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RefreshToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.refresh32
        Me.RefreshToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RefreshToolStripButton.Name = "RefreshToolStripButton"
        Me.RefreshToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.RefreshToolStripButton.Text = "ToolStripButton1"
        Me.RefreshToolStripButton.ToolTipText = "Ανανέωση"
        '
        'SelectFontToolStripButton
        '
        Me.SelectFontToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SelectFontToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.fontselect32
        Me.SelectFontToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SelectFontToolStripButton.Name = "SelectFontToolStripButton"
        Me.SelectFontToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SelectFontToolStripButton.Text = "ToolStripButton1"
        Me.SelectFontToolStripButton.ToolTipText = "Αλλαγή γραμματοσειράς"
        '
        'OpenExternalToolStripButton
        '
        Me.OpenExternalToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenExternalToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.wordopen32
        Me.OpenExternalToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenExternalToolStripButton.Name = "OpenExternalToolStripButton"
        Me.OpenExternalToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.OpenExternalToolStripButton.Text = "ToolStripButton1"
        Me.OpenExternalToolStripButton.ToolTipText = "Άνοιγμα σε Word"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"),System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PrintToolStripButton.Text = "ToolStripButton1"
        Me.PrintToolStripButton.ToolTipText = "Εκτύπωση"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'FormInsertFieldToolStripComboBox
        '
        Me.FormInsertFieldToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormInsertFieldToolStripComboBox.DropDownWidth = 400
        Me.FormInsertFieldToolStripComboBox.MaxDropDownItems = 12
        Me.FormInsertFieldToolStripComboBox.Name = "FormInsertFieldToolStripComboBox"
        Me.FormInsertFieldToolStripComboBox.Size = New System.Drawing.Size(400, 39)
        Me.FormInsertFieldToolStripComboBox.Sorted = true
        '
        'FormInsertFieldToolStripButton
        '
        Me.FormInsertFieldToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FormInsertFieldToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.add16
        Me.FormInsertFieldToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FormInsertFieldToolStripButton.Name = "FormInsertFieldToolStripButton"
        Me.FormInsertFieldToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.FormInsertFieldToolStripButton.Text = "ToolStripButton1"
        Me.FormInsertFieldToolStripButton.ToolTipText = "Εισαγωγή πεδίου"
        '
        'FormInfoGroupbox
        '
        Me.FormInfoGroupbox.Controls.Add(Me.ClientFormsInfoLabel)
        Me.FormInfoGroupbox.Controls.Add(Me.ClientFormNoteLabel)
        Me.FormInfoGroupbox.Dock = System.Windows.Forms.DockStyle.Left
        Me.FormInfoGroupbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161,Byte))
        Me.FormInfoGroupbox.Location = New System.Drawing.Point(0, 39)
        Me.FormInfoGroupbox.Name = "FormInfoGroupbox"
        Me.FormInfoGroupbox.Size = New System.Drawing.Size(371, 584)
        Me.FormInfoGroupbox.TabIndex = 3
        Me.FormInfoGroupbox.TabStop = false
        Me.FormInfoGroupbox.Text = "Πληροφορίες"
        '
        'ClientFormsInfoLabel
        '
        Me.ClientFormsInfoLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientFormsInfoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161,Byte))
        Me.ClientFormsInfoLabel.Location = New System.Drawing.Point(3, 22)
        Me.ClientFormsInfoLabel.Name = "ClientFormsInfoLabel"
        Me.ClientFormsInfoLabel.Size = New System.Drawing.Size(365, 430)
        Me.ClientFormsInfoLabel.TabIndex = 0
        Me.ClientFormsInfoLabel.Text = resources.GetString("ClientFormsInfoLabel.Text")
        '
        'ClientFormNoteLabel
        '
        Me.ClientFormNoteLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ClientFormNoteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161,Byte))
        Me.ClientFormNoteLabel.ForeColor = System.Drawing.Color.Red
        Me.ClientFormNoteLabel.Location = New System.Drawing.Point(3, 452)
        Me.ClientFormNoteLabel.Name = "ClientFormNoteLabel"
        Me.ClientFormNoteLabel.Size = New System.Drawing.Size(365, 129)
        Me.ClientFormNoteLabel.TabIndex = 1
        Me.ClientFormNoteLabel.Text = resources.GetString("ClientFormNoteLabel.Text")
        Me.ClientFormNoteLabel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'FormTextRichTextBox
        '
        Me.FormTextRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormTextRichTextBox.Location = New System.Drawing.Point(371, 39)
        Me.FormTextRichTextBox.Name = "FormTextRichTextBox"
        Me.FormTextRichTextBox.Size = New System.Drawing.Size(586, 584)
        Me.FormTextRichTextBox.TabIndex = 4
        Me.FormTextRichTextBox.Text = ""
        '
        'FormClientOpenFileDialog
        '
        Me.FormClientOpenFileDialog.FileName = "OpenFileDialog1"
        '
        'PrintClientForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 16!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(957, 623)
        Me.Controls.Add(Me.FormTextRichTextBox)
        Me.Controls.Add(Me.FormInfoGroupbox)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "PrintClientForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εκτύπωση φόρμας στοιχείων"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        Me.FormInfoGroupbox.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenExternalToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FormInfoGroupbox As System.Windows.Forms.GroupBox
    Friend WithEvents FormTextRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FormInsertFieldToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents FormInsertFieldToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SelectFontToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FormClientFontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LoadToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FormClientOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ClientFormsInfoLabel As Label
    Friend WithEvents ClientFormNoteLabel As Label
End Class
