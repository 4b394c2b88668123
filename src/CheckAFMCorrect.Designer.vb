<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CheckAFMCorrect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckAFMCorrect))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.AFMTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AFMResultLabel = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckAFMRadioButton = New System.Windows.Forms.RadioButton()
        Me.CheckAMKARadioButton = New System.Windows.Forms.RadioButton()
        Me.CheckIBANRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(608, 154)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 55)
        Me.Button1.TabIndex = 5
        Me.Button1.UseVisualStyleBackColor = True
        '
        'AFMTextBox
        '
        Me.AFMTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 23.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AFMTextBox.Location = New System.Drawing.Point(12, 158)
        Me.AFMTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AFMTextBox.MaxLength = 9
        Me.AFMTextBox.Name = "AFMTextBox"
        Me.AFMTextBox.Size = New System.Drawing.Size(573, 51)
        Me.AFMTextBox.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 129)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(402, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Γράψτε τον ΑΦΜ που θέλετε να ελέγξετε"
        '
        'AFMResultLabel
        '
        Me.AFMResultLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AFMResultLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AFMResultLabel.Location = New System.Drawing.Point(12, 243)
        Me.AFMResultLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.AFMResultLabel.Name = "AFMResultLabel"
        Me.AFMResultLabel.Size = New System.Drawing.Size(676, 47)
        Me.AFMResultLabel.TabIndex = 6
        Me.AFMResultLabel.Text = "Label2"
        Me.AFMResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AFMResultLabel.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckIBANRadioButton)
        Me.GroupBox1.Controls.Add(Me.CheckAMKARadioButton)
        Me.GroupBox1.Controls.Add(Me.CheckAFMRadioButton)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(676, 100)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Έλεγχος..."
        '
        'CheckAFMRadioButton
        '
        Me.CheckAFMRadioButton.AutoSize = True
        Me.CheckAFMRadioButton.Location = New System.Drawing.Point(26, 42)
        Me.CheckAFMRadioButton.Name = "CheckAFMRadioButton"
        Me.CheckAFMRadioButton.Size = New System.Drawing.Size(81, 29)
        Me.CheckAFMRadioButton.TabIndex = 0
        Me.CheckAFMRadioButton.TabStop = True
        Me.CheckAFMRadioButton.Text = "ΑΦΜ"
        Me.CheckAFMRadioButton.UseVisualStyleBackColor = True
        '
        'CheckAMKARadioButton
        '
        Me.CheckAMKARadioButton.AutoSize = True
        Me.CheckAMKARadioButton.Location = New System.Drawing.Point(276, 42)
        Me.CheckAMKARadioButton.Name = "CheckAMKARadioButton"
        Me.CheckAMKARadioButton.Size = New System.Drawing.Size(92, 29)
        Me.CheckAMKARadioButton.TabIndex = 1
        Me.CheckAMKARadioButton.TabStop = True
        Me.CheckAMKARadioButton.Text = "ΑΜΚΑ"
        Me.CheckAMKARadioButton.UseVisualStyleBackColor = True
        '
        'CheckIBANRadioButton
        '
        Me.CheckIBANRadioButton.AutoSize = True
        Me.CheckIBANRadioButton.Location = New System.Drawing.Point(498, 42)
        Me.CheckIBANRadioButton.Name = "CheckIBANRadioButton"
        Me.CheckIBANRadioButton.Size = New System.Drawing.Size(172, 29)
        Me.CheckIBANRadioButton.TabIndex = 2
        Me.CheckIBANRadioButton.TabStop = True
        Me.CheckIBANRadioButton.Text = "IBAN τράπεζας"
        Me.CheckIBANRadioButton.UseVisualStyleBackColor = True
        '
        'CheckAFMCorrect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 319)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AFMResultLabel)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.AFMTextBox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckAFMCorrect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Έλεγχος εγκυρότητας ΑΦΜ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents AFMTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents AFMResultLabel As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CheckIBANRadioButton As RadioButton
    Friend WithEvents CheckAMKARadioButton As RadioButton
    Friend WithEvents CheckAFMRadioButton As RadioButton
End Class
