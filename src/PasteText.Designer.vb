<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasteText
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
        Me.PastePictureBox = New System.Windows.Forms.PictureBox()
        Me.PasteTextTextBox = New System.Windows.Forms.TextBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        CType(Me.PastePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PastePictureBox
        '
        Me.PastePictureBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PastePictureBox.Location = New System.Drawing.Point(12, 12)
        Me.PastePictureBox.Name = "PastePictureBox"
        Me.PastePictureBox.Size = New System.Drawing.Size(660, 220)
        Me.PastePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PastePictureBox.TabIndex = 0
        Me.PastePictureBox.TabStop = False
        '
        'PasteTextTextBox
        '
        Me.PasteTextTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasteTextTextBox.Location = New System.Drawing.Point(12, 240)
        Me.PasteTextTextBox.Multiline = True
        Me.PasteTextTextBox.Name = "PasteTextTextBox"
        Me.PasteTextTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.PasteTextTextBox.Size = New System.Drawing.Size(660, 130)
        Me.PasteTextTextBox.TabIndex = 1
        Me.PasteTextTextBox.WordWrap = False
        '
        'OK
        '
        Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK.Location = New System.Drawing.Point(496, 380)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(85, 30)
        Me.OK.TabIndex = 2
        Me.OK.Text = "Εντάξει"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(587, 380)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(85, 30)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "Άκυρο"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'PasteText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(684, 421)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PasteTextTextBox)
        Me.Controls.Add(Me.PastePictureBox)
        Me.MinimizeBox = False
        Me.Name = "PasteText"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Επικόλληση κειμένου"
        CType(Me.PastePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PastePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PasteTextTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
End Class
