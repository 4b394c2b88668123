<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CodesOtherEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodesOtherEdit))
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TameioComboBox = New System.Windows.Forms.ComboBox()
        Me.KleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ShowPassButton = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ForeasComboBox = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.Location = New System.Drawing.Point(162, 278)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(69, 62)
        Me.Cancel.TabIndex = 7
        '
        'OK
        '
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.Location = New System.Drawing.Point(72, 278)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(69, 62)
        Me.OK.TabIndex = 6
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(13, 60)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(48, 16)
        Me.Label70.TabIndex = 39
        Me.Label70.Text = "Ταμείο"
        '
        'TameioComboBox
        '
        Me.TameioComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TameioComboBox.FormattingEnabled = True
        Me.TameioComboBox.Items.AddRange(New Object() {"Ι.Κ.Α.", "Ο.Α.Ε.Ε.", "Τ.Α.Ν.Τ.Π.", "Τ.Α.Ν.", "Τ.Σ.Α.Υ.", "Τ.Σ.Μ.Ε.Δ.Ε.", "Τ.Σ.Π.Ε.Α.Θ.", "Τ.Α.Ι.Σ.Υ.Τ.", "Τ.Σ.Ε.Υ.Π.", "Τ.Σ.Ε.Υ.Π.Θ.", "Τ.Α.Τ.Τ.Α.", "Ο.Γ.Α.", "Τ.Ε.Α.Υ.Ν.Τ.Π.", "Τ.Ε.Α.Υ.Ε.Κ.", "Τ.Ε.Α.Π.Ο.Ζ.Ο.", "Τ.Ε.Α.Χ.", "Τ.Ε.Α.Π.Ο.Κ.Α.", "Τ.Α.Δ.Κ.Υ.", "Τ.Ε.Α.Π.-ΕΡΤΤ", "Τ.Ε.Α.Α.", "Τ.Α.Σ.", "Τ.Ε.Α.Δ.Υ.", "Τ.Ε.Α.Υ.Α.Π.", "Τ.Ε.Α.Υ.Π.Σ.", "Τ.Ε.Α.Ε.Χ.", "Τ.Ε.Α.Δ.", "Τ.Ε.Α.Ε.Ι.Γ.Ε.", "Ε.Λ.Ε.Μ.", "Κ.Ε.Α.Ν.", "Τ.Ε.Α.Π.Ε.Τ.Ε.", "Τ.Ε.Α.Π.-ΔΕΗ", "Τ.Ε.Α.Π.-ΟΤΕ", "Τ.Ε.Α.Π.-ΕΛΤΑ", "Τ.Ε.Α.Ι.Σ.Υ.Τ.", "Τ.Α.Π.Τ.Π.", "Τ.Ε.Α.Μ.Ε.Δ.Ε.", "Ε.Ε.-Ο.Α.Ε.Ε.", "Τ.Υ.Δ.Ε.", "Τ.Υ.Δ.Α.", "Τ.Υ.Δ.Π.", "Τ.Υ.Δ.Θ.", "Ε.Δ.Ο.Ε.Α.Π.", "Τ.Υ.Σ.", "Τ.Ε.Α.Π.Υ.Κ.", "Τ.Π.Δ.Υ.", "Τ.Π.Υ.Ν.Π.Δ.Δ.", "Τ.Π.Ο.Ε.Κ.Ε.", "Τ.Π.Δ.Κ.Υ.", "Δ.Ε.Η.", "Τ.Π.Π.Ι.Λ.Τ.", "Τ.Π.Π.Ε.Τ.", "Τ.Π.Μ.Ε.Δ.Ε.", "Τ.Π.Ε.Δ.Ε.", "Τ.Α.Ξ.Υ.", "ΤΑ.Π.Ε.Μ.", "Τ.Ε.Α.Ε.Α.Π.Α.Ε.", "Τ.Ε.Α.Υ.Φ.Ε.", "Ε.Φ.Κ.Α. ΜΗ ΜΙΣΘΩΤΩΝ"})
        Me.TameioComboBox.Location = New System.Drawing.Point(16, 84)
        Me.TameioComboBox.Name = "TameioComboBox"
        Me.TameioComboBox.Size = New System.Drawing.Size(263, 24)
        Me.TameioComboBox.TabIndex = 1
        '
        'KleidarithmosTextBox
        '
        Me.KleidarithmosTextBox.Location = New System.Drawing.Point(13, 235)
        Me.KleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.KleidarithmosTextBox.Name = "KleidarithmosTextBox"
        Me.KleidarithmosTextBox.Size = New System.Drawing.Size(266, 22)
        Me.KleidarithmosTextBox.TabIndex = 5
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(13, 214)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(87, 16)
        Me.Label62.TabIndex = 37
        Me.Label62.Text = "Κλειδάριθμος"
        '
        'ShowPassButton
        '
        Me.ShowPassButton.Image = CType(resources.GetObject("ShowPassButton.Image"), System.Drawing.Image)
        Me.ShowPassButton.Location = New System.Drawing.Point(242, 186)
        Me.ShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowPassButton.Name = "ShowPassButton"
        Me.ShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.ShowPassButton.TabIndex = 4
        Me.ShowPassButton.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(13, 163)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(75, 21)
        Me.Label63.TabIndex = 36
        Me.Label63.Text = "Κωδικός"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(13, 188)
        Me.PasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(218, 22)
        Me.PasswordTextBox.TabIndex = 3
        '
        'UsernameTextBox
        '
        Me.UsernameTextBox.Location = New System.Drawing.Point(13, 137)
        Me.UsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UsernameTextBox.Name = "UsernameTextBox"
        Me.UsernameTextBox.Size = New System.Drawing.Size(263, 22)
        Me.UsernameTextBox.TabIndex = 2
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(13, 112)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(93, 16)
        Me.Label64.TabIndex = 35
        Me.Label64.Text = "Όνομα χρήστη"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 16)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Φορέας"
        '
        'ForeasComboBox
        '
        Me.ForeasComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ForeasComboBox.FormattingEnabled = True
        Me.ForeasComboBox.Location = New System.Drawing.Point(16, 33)
        Me.ForeasComboBox.Name = "ForeasComboBox"
        Me.ForeasComboBox.Size = New System.Drawing.Size(263, 24)
        Me.ForeasComboBox.Sorted = True
        Me.ForeasComboBox.TabIndex = 0
        '
        'CodesOtherEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(293, 358)
        Me.Controls.Add(Me.ForeasComboBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.TameioComboBox)
        Me.Controls.Add(Me.KleidarithmosTextBox)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.ShowPassButton)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.UsernameTextBox)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CodesOtherEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Στοιχεία πρόσβασης"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TameioComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents KleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents ShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ForeasComboBox As ComboBox
End Class
