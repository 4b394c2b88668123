<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetInfofromAMKAorAFM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GetInfofromAMKAorAFM))
        Me.AFMTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckAMKARadioButton = New System.Windows.Forms.RadioButton()
        Me.CheckAFMRadioButton = New System.Windows.Forms.RadioButton()
        Me.ResultsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GetInfoButton = New System.Windows.Forms.Button()
        Me.ResultsInfoLabel = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.IKALoginUsersHiddenListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IKALoginUsersComboBox = New System.Windows.Forms.ComboBox()
        Me.NewSearchButton = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'AFMTextBox
        '
        Me.AFMTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 23.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AFMTextBox.Location = New System.Drawing.Point(21, 240)
        Me.AFMTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AFMTextBox.MaxLength = 9
        Me.AFMTextBox.Name = "AFMTextBox"
        Me.AFMTextBox.Size = New System.Drawing.Size(381, 51)
        Me.AFMTextBox.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 211)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(402, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Γράψτε τον ΑΦΜ που θέλετε να ελέγξετε"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckAMKARadioButton)
        Me.GroupBox1.Controls.Add(Me.CheckAFMRadioButton)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(21, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 100)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Βάσει..."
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
        'ResultsListView
        '
        Me.ResultsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ResultsListView.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultsListView.FullRowSelect = True
        Me.ResultsListView.GridLines = True
        Me.ResultsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ResultsListView.Location = New System.Drawing.Point(21, 298)
        Me.ResultsListView.MultiSelect = False
        Me.ResultsListView.Name = "ResultsListView"
        Me.ResultsListView.Size = New System.Drawing.Size(506, 289)
        Me.ResultsListView.TabIndex = 8
        Me.ResultsListView.UseCompatibleStateImageBehavior = False
        Me.ResultsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        '
        'ColumnHeader2
        '
        '
        'GetInfoButton
        '
        Me.GetInfoButton.Image = CType(resources.GetObject("GetInfoButton.Image"), System.Drawing.Image)
        Me.GetInfoButton.Location = New System.Drawing.Point(410, 240)
        Me.GetInfoButton.Margin = New System.Windows.Forms.Padding(4)
        Me.GetInfoButton.Name = "GetInfoButton"
        Me.GetInfoButton.Size = New System.Drawing.Size(54, 51)
        Me.GetInfoButton.TabIndex = 5
        Me.GetInfoButton.UseVisualStyleBackColor = True
        '
        'ResultsInfoLabel
        '
        Me.ResultsInfoLabel.AutoSize = True
        Me.ResultsInfoLabel.Location = New System.Drawing.Point(310, 590)
        Me.ResultsInfoLabel.Name = "ResultsInfoLabel"
        Me.ResultsInfoLabel.Size = New System.Drawing.Size(216, 17)
        Me.ResultsInfoLabel.TabIndex = 9
        Me.ResultsInfoLabel.Text = "* διπλό κλικ για αντιγραφή πεδίου"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.IKALoginUsersHiddenListView)
        Me.GroupBox2.Controls.Add(Me.IKALoginUsersComboBox)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(21, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(506, 91)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Επιλογή χρήστη για είσοδο στην υπηρεσία"
        '
        'IKALoginUsersHiddenListView
        '
        Me.IKALoginUsersHiddenListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.IKALoginUsersHiddenListView.Location = New System.Drawing.Point(423, 11)
        Me.IKALoginUsersHiddenListView.Name = "IKALoginUsersHiddenListView"
        Me.IKALoginUsersHiddenListView.Size = New System.Drawing.Size(77, 57)
        Me.IKALoginUsersHiddenListView.TabIndex = 11
        Me.IKALoginUsersHiddenListView.UseCompatibleStateImageBehavior = False
        Me.IKALoginUsersHiddenListView.View = System.Windows.Forms.View.Details
        Me.IKALoginUsersHiddenListView.Visible = False
        '
        'ColumnHeader3
        '
        '
        'ColumnHeader4
        '
        '
        'IKALoginUsersComboBox
        '
        Me.IKALoginUsersComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.IKALoginUsersComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.IKALoginUsersComboBox.FormattingEnabled = True
        Me.IKALoginUsersComboBox.Location = New System.Drawing.Point(6, 39)
        Me.IKALoginUsersComboBox.Name = "IKALoginUsersComboBox"
        Me.IKALoginUsersComboBox.Size = New System.Drawing.Size(494, 33)
        Me.IKALoginUsersComboBox.TabIndex = 0
        '
        'NewSearchButton
        '
        Me.NewSearchButton.Image = My.Resources.Resources.refresh32
        Me.NewSearchButton.Location = New System.Drawing.Point(472, 240)
        Me.NewSearchButton.Margin = New System.Windows.Forms.Padding(4)
        Me.NewSearchButton.Name = "NewSearchButton"
        Me.NewSearchButton.Size = New System.Drawing.Size(54, 51)
        Me.NewSearchButton.TabIndex = 11
        Me.NewSearchButton.UseVisualStyleBackColor = True
        '
        'GetInfofromAMKAorAFM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 618)
        Me.Controls.Add(Me.NewSearchButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ResultsInfoLabel)
        Me.Controls.Add(Me.ResultsListView)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GetInfoButton)
        Me.Controls.Add(Me.AFMTextBox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GetInfofromAMKAorAFM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Στοιχεία"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GetInfoButton As Button
    Friend WithEvents AFMTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CheckAMKARadioButton As RadioButton
    Friend WithEvents CheckAFMRadioButton As RadioButton
    Friend WithEvents ResultsListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ResultsInfoLabel As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents IKALoginUsersComboBox As ComboBox
    Friend WithEvents IKALoginUsersHiddenListView As ListView
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents NewSearchButton As Button
End Class
