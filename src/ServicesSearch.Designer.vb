<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServicesSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServicesSearch))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SearchListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TotalToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.FavoritesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.TotalFavoritesToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FavoritesToolStrip = New System.Windows.Forms.ToolStrip()
        Me.FavoritesMenu_AddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FavoritesMenu_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FavoritesMenu_UpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FavoritesMenu_DownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FavoritesMenu_SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.FavoritesToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SearchTextBox)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1107, 53)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Γράψτε μέρος του τίτλου της υπηρεσίας"
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchTextBox.Location = New System.Drawing.Point(3, 22)
        Me.SearchTextBox.Multiline = True
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Size = New System.Drawing.Size(1101, 28)
        Me.SearchTextBox.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SearchListView)
        Me.GroupBox1.Controls.Add(Me.StatusStrip1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1107, 317)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Διαθέσιμες υπηρεσίες που βρέθηκαν"
        '
        'SearchListView
        '
        Me.SearchListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.SearchListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchListView.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SearchListView.FullRowSelect = True
        Me.SearchListView.GridLines = True
        Me.SearchListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.SearchListView.HideSelection = False
        Me.SearchListView.Location = New System.Drawing.Point(3, 22)
        Me.SearchListView.MultiSelect = False
        Me.SearchListView.Name = "SearchListView"
        Me.SearchListView.ShowItemToolTips = True
        Me.SearchListView.Size = New System.Drawing.Size(1101, 263)
        Me.SearchListView.TabIndex = 9
        Me.SearchListView.UseCompatibleStateImageBehavior = False
        Me.SearchListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Κατηγορία"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Τίτλος"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Περιγραφή"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 285)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1101, 29)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TotalToolStripStatusLabel
        '
        Me.TotalToolStripStatusLabel.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TotalToolStripStatusLabel.Name = "TotalToolStripStatusLabel"
        Me.TotalToolStripStatusLabel.Size = New System.Drawing.Size(170, 23)
        Me.TotalToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.FavoritesListView)
        Me.GroupBox3.Controls.Add(Me.StatusStrip2)
        Me.GroupBox3.Controls.Add(Me.FavoritesToolStrip)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 370)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1107, 302)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Αγαπημένες υπηρεσίες"
        '
        'FavoritesListView
        '
        Me.FavoritesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.FavoritesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesListView.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FavoritesListView.FullRowSelect = True
        Me.FavoritesListView.GridLines = True
        Me.FavoritesListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.FavoritesListView.HideSelection = False
        Me.FavoritesListView.Location = New System.Drawing.Point(3, 49)
        Me.FavoritesListView.MultiSelect = False
        Me.FavoritesListView.Name = "FavoritesListView"
        Me.FavoritesListView.ShowItemToolTips = True
        Me.FavoritesListView.Size = New System.Drawing.Size(1101, 221)
        Me.FavoritesListView.TabIndex = 12
        Me.FavoritesListView.UseCompatibleStateImageBehavior = False
        Me.FavoritesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ID"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Κατηγορία"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Τίτλος"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Περιγραφή"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalFavoritesToolStripStatusLabel})
        Me.StatusStrip2.Location = New System.Drawing.Point(3, 270)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1101, 29)
        Me.StatusStrip2.TabIndex = 10
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'TotalFavoritesToolStripStatusLabel
        '
        Me.TotalFavoritesToolStripStatusLabel.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TotalFavoritesToolStripStatusLabel.Name = "TotalFavoritesToolStripStatusLabel"
        Me.TotalFavoritesToolStripStatusLabel.Size = New System.Drawing.Size(170, 23)
        Me.TotalFavoritesToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'FavoritesToolStrip
        '
        Me.FavoritesToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.FavoritesToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FavoritesMenu_AddToolStripButton, Me.FavoritesMenu_DeleteToolStripButton, Me.ToolStripSeparator1, Me.FavoritesMenu_UpToolStripButton, Me.FavoritesMenu_DownToolStripButton, Me.FavoritesMenu_SaveToolStripButton})
        Me.FavoritesToolStrip.Location = New System.Drawing.Point(3, 22)
        Me.FavoritesToolStrip.Name = "FavoritesToolStrip"
        Me.FavoritesToolStrip.Size = New System.Drawing.Size(1101, 27)
        Me.FavoritesToolStrip.TabIndex = 11
        Me.FavoritesToolStrip.Text = "ToolStrip1"
        '
        'FavoritesMenu_AddToolStripButton
        '
        Me.FavoritesMenu_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FavoritesMenu_AddToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.add16
        Me.FavoritesMenu_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FavoritesMenu_AddToolStripButton.Name = "FavoritesMenu_AddToolStripButton"
        Me.FavoritesMenu_AddToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.FavoritesMenu_AddToolStripButton.Text = "ToolStripButton1"
        Me.FavoritesMenu_AddToolStripButton.ToolTipText = "Προσθήκη στα Αγαπημένα"
        '
        'FavoritesMenu_DeleteToolStripButton
        '
        Me.FavoritesMenu_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FavoritesMenu_DeleteToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.delete16
        Me.FavoritesMenu_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FavoritesMenu_DeleteToolStripButton.Name = "FavoritesMenu_DeleteToolStripButton"
        Me.FavoritesMenu_DeleteToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.FavoritesMenu_DeleteToolStripButton.Text = "ToolStripButton2"
        Me.FavoritesMenu_DeleteToolStripButton.ToolTipText = "Διαγραφή"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'FavoritesMenu_UpToolStripButton
        '
        Me.FavoritesMenu_UpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FavoritesMenu_UpToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.sort_up16
        Me.FavoritesMenu_UpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FavoritesMenu_UpToolStripButton.Name = "FavoritesMenu_UpToolStripButton"
        Me.FavoritesMenu_UpToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.FavoritesMenu_UpToolStripButton.Text = "ToolStripButton1"
        Me.FavoritesMenu_UpToolStripButton.ToolTipText = "Μετακίνηση πάνω"
        '
        'FavoritesMenu_DownToolStripButton
        '
        Me.FavoritesMenu_DownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FavoritesMenu_DownToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.sort_down16
        Me.FavoritesMenu_DownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FavoritesMenu_DownToolStripButton.Name = "FavoritesMenu_DownToolStripButton"
        Me.FavoritesMenu_DownToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.FavoritesMenu_DownToolStripButton.Text = "ToolStripButton2"
        Me.FavoritesMenu_DownToolStripButton.ToolTipText = "Μετακίνηση κάτω"
        '
        'FavoritesMenu_SaveToolStripButton
        '
        Me.FavoritesMenu_SaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.FavoritesMenu_SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FavoritesMenu_SaveToolStripButton.Image = Global.MyTaxFriend5.My.Resources.Resources.save32
        Me.FavoritesMenu_SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FavoritesMenu_SaveToolStripButton.Name = "FavoritesMenu_SaveToolStripButton"
        Me.FavoritesMenu_SaveToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.FavoritesMenu_SaveToolStripButton.Text = "ToolStripButton1"
        Me.FavoritesMenu_SaveToolStripButton.ToolTipText = "Αποθήκευση λίστας"
        '
        'ServicesSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1107, 688)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "ServicesSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Αναζήτηση υπηρεσίας"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.FavoritesToolStrip.ResumeLayout(False)
        Me.FavoritesToolStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents SearchListView As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TotalToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents StatusStrip2 As StatusStrip
    Friend WithEvents TotalFavoritesToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents FavoritesToolStrip As ToolStrip
    Friend WithEvents FavoritesMenu_AddToolStripButton As ToolStripButton
    Friend WithEvents FavoritesMenu_DeleteToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents FavoritesMenu_UpToolStripButton As ToolStripButton
    Friend WithEvents FavoritesMenu_DownToolStripButton As ToolStripButton
    Friend WithEvents FavoritesMenu_SaveToolStripButton As ToolStripButton
    Friend WithEvents FavoritesListView As ListView
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
End Class
