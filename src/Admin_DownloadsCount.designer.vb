<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Admin_DownloadsCount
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Admin_DownloadsCount))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MTFTaxHeaven_LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.MTF_Official_LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.VersionTextBox = New System.Windows.Forms.TextBox()
        Me.TypeRadioButton_Serv = New System.Windows.Forms.RadioButton()
        Me.TypeRadioButton_App = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Downloads_ClickLabel = New System.Windows.Forms.Label()
        Me.DownloadsCountTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MTFTaxHeaven_LinkLabel)
        Me.GroupBox1.Controls.Add(Me.MTF_Official_LinkLabel)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.VersionTextBox)
        Me.GroupBox1.Controls.Add(Me.TypeRadioButton_Serv)
        Me.GroupBox1.Controls.Add(Me.TypeRadioButton_App)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(394, 151)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Επιλογές"
        '
        'MTFTaxHeaven_LinkLabel
        '
        Me.MTFTaxHeaven_LinkLabel.AutoSize = True
        Me.MTFTaxHeaven_LinkLabel.Location = New System.Drawing.Point(13, 120)
        Me.MTFTaxHeaven_LinkLabel.Name = "MTFTaxHeaven_LinkLabel"
        Me.MTFTaxHeaven_LinkLabel.Size = New System.Drawing.Size(183, 16)
        Me.MTFTaxHeaven_LinkLabel.TabIndex = 5
        Me.MTFTaxHeaven_LinkLabel.TabStop = True
        Me.MTFTaxHeaven_LinkLabel.Text = "My Tax Friend @ TaxHeaven"
        '
        'MTF_Official_LinkLabel
        '
        Me.MTF_Official_LinkLabel.AutoSize = True
        Me.MTF_Official_LinkLabel.Location = New System.Drawing.Point(13, 91)
        Me.MTF_Official_LinkLabel.Name = "MTF_Official_LinkLabel"
        Me.MTF_Official_LinkLabel.Size = New System.Drawing.Size(168, 16)
        Me.MTF_Official_LinkLabel.TabIndex = 4
        Me.MTF_Official_LinkLabel.TabStop = True
        Me.MTF_Official_LinkLabel.Text = "My Tax Friend official page"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(238, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Έκδοση"
        '
        'VersionTextBox
        '
        Me.VersionTextBox.Location = New System.Drawing.Point(241, 58)
        Me.VersionTextBox.Name = "VersionTextBox"
        Me.VersionTextBox.Size = New System.Drawing.Size(132, 22)
        Me.VersionTextBox.TabIndex = 2
        '
        'TypeRadioButton_Serv
        '
        Me.TypeRadioButton_Serv.AutoSize = True
        Me.TypeRadioButton_Serv.Location = New System.Drawing.Point(16, 59)
        Me.TypeRadioButton_Serv.Name = "TypeRadioButton_Serv"
        Me.TypeRadioButton_Serv.Size = New System.Drawing.Size(173, 20)
        Me.TypeRadioButton_Serv.TabIndex = 1
        Me.TypeRadioButton_Serv.TabStop = True
        Me.TypeRadioButton_Serv.Text = "Κατεβάσματα υπηρεσιών"
        Me.TypeRadioButton_Serv.UseVisualStyleBackColor = True
        '
        'TypeRadioButton_App
        '
        Me.TypeRadioButton_App.AutoSize = True
        Me.TypeRadioButton_App.Location = New System.Drawing.Point(16, 33)
        Me.TypeRadioButton_App.Name = "TypeRadioButton_App"
        Me.TypeRadioButton_App.Size = New System.Drawing.Size(177, 20)
        Me.TypeRadioButton_App.TabIndex = 0
        Me.TypeRadioButton_App.TabStop = True
        Me.TypeRadioButton_App.Text = "Κατεβάσματα εφαρμογής"
        Me.TypeRadioButton_App.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.Location = New System.Drawing.Point(100, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 46)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Downloads"
        '
        'Downloads_ClickLabel
        '
        Me.Downloads_ClickLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Downloads_ClickLabel.Font = New System.Drawing.Font("Impact", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Downloads_ClickLabel.Location = New System.Drawing.Point(0, 236)
        Me.Downloads_ClickLabel.Name = "Downloads_ClickLabel"
        Me.Downloads_ClickLabel.Size = New System.Drawing.Size(423, 160)
        Me.Downloads_ClickLabel.TabIndex = 2
        Me.Downloads_ClickLabel.Text = "0"
        Me.Downloads_ClickLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DownloadsCountTimer
        '
        Me.DownloadsCountTimer.Interval = 25
        '
        'Admin_DownloadsCount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 396)
        Me.Controls.Add(Me.Downloads_ClickLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Admin_DownloadsCount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Έλεγχος κατεβασμάτων"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents VersionTextBox As TextBox
    Friend WithEvents TypeRadioButton_Serv As RadioButton
    Friend WithEvents TypeRadioButton_App As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Downloads_ClickLabel As Label
    Friend WithEvents DownloadsCountTimer As Timer
    Friend WithEvents MTFTaxHeaven_LinkLabel As LinkLabel
    Friend WithEvents MTF_Official_LinkLabel As LinkLabel
End Class
