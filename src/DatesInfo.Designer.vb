<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DatesInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DatesInfo))
        Me.DatesInfoToolsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ResidencePermit_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UnemploymentListsToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.UnemploymentCardExpire_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnemploymentLength_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Allowances_ToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Allowance_KEAEndingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Allowance_StegasiEndingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Allowance_KOTAppDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResidenceContract_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Disability_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchClientToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.HideExpiredToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DatesInfoStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.CountToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DatesInfoListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DatesInfoResultsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ResultsOptions_OpenClientToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ResultsOptions_FilterOnMainToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DatesInfoToolsToolStrip.SuspendLayout()
        Me.DatesInfoStatusStrip.SuspendLayout()
        Me.DatesInfoResultsToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'DatesInfoToolsToolStrip
        '
        Me.DatesInfoToolsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.DatesInfoToolsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResidencePermit_ToolStripButton, Me.UnemploymentListsToolStripDropDownButton, Me.Allowances_ToolStripDropDownButton, Me.ResidenceContract_ToolStripButton, Me.ToolStripSeparator1, Me.Disability_ToolStripButton, Me.SearchClientToolStripTextBox, Me.HideExpiredToolStripButton})
        Me.DatesInfoToolsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.DatesInfoToolsToolStrip.Name = "DatesInfoToolsToolStrip"
        Me.DatesInfoToolsToolStrip.Size = New System.Drawing.Size(1043, 39)
        Me.DatesInfoToolsToolStrip.TabIndex = 9
        Me.DatesInfoToolsToolStrip.Text = "ToolStrip1"
        '
        'ResidencePermit_ToolStripButton
        '
        Me.ResidencePermit_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResidencePermit_ToolStripButton.Image = My.Resources.Resources.permit32
        Me.ResidencePermit_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResidencePermit_ToolStripButton.Name = "ResidencePermit_ToolStripButton"
        Me.ResidencePermit_ToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ResidencePermit_ToolStripButton.Text = "ToolStripButton1"
        Me.ResidencePermit_ToolStripButton.ToolTipText = "Ημερομηνίες λήξης άδειας διαμονής"
        '
        'UnemploymentListsToolStripDropDownButton
        '
        Me.UnemploymentListsToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UnemploymentListsToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnemploymentCardExpire_ToolStripMenuItem, Me.UnemploymentLength_ToolStripMenuItem})
        Me.UnemploymentListsToolStripDropDownButton.Image = My.Resources.Resources.logos_dypa
        Me.UnemploymentListsToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UnemploymentListsToolStripDropDownButton.Name = "UnemploymentListsToolStripDropDownButton"
        Me.UnemploymentListsToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.UnemploymentListsToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.UnemploymentListsToolStripDropDownButton.ToolTipText = "Λίστες ΔΥΠΑ"
        '
        'UnemploymentCardExpire_ToolStripMenuItem
        '
        Me.UnemploymentCardExpire_ToolStripMenuItem.Image = My.Resources.Resources.logos_dypa
        Me.UnemploymentCardExpire_ToolStripMenuItem.Name = "UnemploymentCardExpire_ToolStripMenuItem"
        Me.UnemploymentCardExpire_ToolStripMenuItem.Size = New System.Drawing.Size(354, 38)
        Me.UnemploymentCardExpire_ToolStripMenuItem.Text = "Ημερομηνίες λήξης κάρτας ανεργίας"
        '
        'UnemploymentLength_ToolStripMenuItem
        '
        Me.UnemploymentLength_ToolStripMenuItem.Image = My.Resources.Resources.logos_dypa
        Me.UnemploymentLength_ToolStripMenuItem.Name = "UnemploymentLength_ToolStripMenuItem"
        Me.UnemploymentLength_ToolStripMenuItem.Size = New System.Drawing.Size(354, 38)
        Me.UnemploymentLength_ToolStripMenuItem.Text = "Μήνες συνεχόμενης ανεργίας"
        '
        'Allowances_ToolStripDropDownButton
        '
        Me.Allowances_ToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Allowances_ToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Allowance_KEAEndingToolStripMenuItem, Me.Allowance_StegasiEndingToolStripMenuItem, Me.Allowance_KOTAppDateToolStripMenuItem})
        Me.Allowances_ToolStripDropDownButton.Image = My.Resources.Resources.logos_opeka
        Me.Allowances_ToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Allowances_ToolStripDropDownButton.Name = "Allowances_ToolStripDropDownButton"
        Me.Allowances_ToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.Allowances_ToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.Allowances_ToolStripDropDownButton.ToolTipText = "Λίστες ΟΠΕΚΑ"
        '
        'Allowance_KEAEndingToolStripMenuItem
        '
        Me.Allowance_KEAEndingToolStripMenuItem.Image = My.Resources.Resources.logos_opeka
        Me.Allowance_KEAEndingToolStripMenuItem.Name = "Allowance_KEAEndingToolStripMenuItem"
        Me.Allowance_KEAEndingToolStripMenuItem.Size = New System.Drawing.Size(388, 38)
        Me.Allowance_KEAEndingToolStripMenuItem.Text = "Ημερομηνίες λήξης ΚΕΑ"
        '
        'Allowance_StegasiEndingToolStripMenuItem
        '
        Me.Allowance_StegasiEndingToolStripMenuItem.Image = My.Resources.Resources.logos_opeka
        Me.Allowance_StegasiEndingToolStripMenuItem.Name = "Allowance_StegasiEndingToolStripMenuItem"
        Me.Allowance_StegasiEndingToolStripMenuItem.Size = New System.Drawing.Size(388, 38)
        Me.Allowance_StegasiEndingToolStripMenuItem.Text = "Ημερομηνίες λήξης Επιδόματος Στέγασης"
        '
        'Allowance_KOTAppDateToolStripMenuItem
        '
        Me.Allowance_KOTAppDateToolStripMenuItem.Image = My.Resources.Resources.logos_opeka
        Me.Allowance_KOTAppDateToolStripMenuItem.Name = "Allowance_KOTAppDateToolStripMenuItem"
        Me.Allowance_KOTAppDateToolStripMenuItem.Size = New System.Drawing.Size(388, 38)
        Me.Allowance_KOTAppDateToolStripMenuItem.Text = "Ημερομηνίες δημιουργίας αίτησης ΚΟΤ"
        '
        'ResidenceContract_ToolStripButton
        '
        Me.ResidenceContract_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResidenceContract_ToolStripButton.Image = My.Resources.Resources.home32
        Me.ResidenceContract_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResidenceContract_ToolStripButton.Name = "ResidenceContract_ToolStripButton"
        Me.ResidenceContract_ToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ResidenceContract_ToolStripButton.Text = "ToolStripButton1"
        Me.ResidenceContract_ToolStripButton.ToolTipText = "Ημερομηνίες λήξης μισθωτήριου συμβολαίου"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'Disability_ToolStripButton
        '
        Me.Disability_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Disability_ToolStripButton.Image = My.Resources.Resources.disability32
        Me.Disability_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Disability_ToolStripButton.Name = "Disability_ToolStripButton"
        Me.Disability_ToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Disability_ToolStripButton.Text = "ToolStripButton1"
        Me.Disability_ToolStripButton.ToolTipText = "Χρήστες με αναπηρία"
        '
        'SearchClientToolStripTextBox
        '
        Me.SearchClientToolStripTextBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SearchClientToolStripTextBox.Name = "SearchClientToolStripTextBox"
        Me.SearchClientToolStripTextBox.Size = New System.Drawing.Size(300, 39)
        '
        'HideExpiredToolStripButton
        '
        Me.HideExpiredToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HideExpiredToolStripButton.CheckOnClick = True
        Me.HideExpiredToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HideExpiredToolStripButton.Image = My.Resources.Resources.hideexpired32
        Me.HideExpiredToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HideExpiredToolStripButton.Name = "HideExpiredToolStripButton"
        Me.HideExpiredToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HideExpiredToolStripButton.Text = "ToolStripButton1"
        Me.HideExpiredToolStripButton.ToolTipText = "Απόκρυψη εγγραφών που έχουν λήξει"
        '
        'DatesInfoStatusStrip
        '
        Me.DatesInfoStatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.DatesInfoStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CountToolStripStatusLabel})
        Me.DatesInfoStatusStrip.Location = New System.Drawing.Point(0, 600)
        Me.DatesInfoStatusStrip.Name = "DatesInfoStatusStrip"
        Me.DatesInfoStatusStrip.Size = New System.Drawing.Size(1043, 26)
        Me.DatesInfoStatusStrip.TabIndex = 10
        Me.DatesInfoStatusStrip.Text = "StatusStrip1"
        '
        'CountToolStripStatusLabel
        '
        Me.CountToolStripStatusLabel.Name = "CountToolStripStatusLabel"
        Me.CountToolStripStatusLabel.Size = New System.Drawing.Size(153, 20)
        Me.CountToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'DatesInfoListView
        '
        Me.DatesInfoListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader12})
        Me.DatesInfoListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DatesInfoListView.FullRowSelect = True
        Me.DatesInfoListView.GridLines = True
        Me.DatesInfoListView.HideSelection = False
        Me.DatesInfoListView.Location = New System.Drawing.Point(0, 66)
        Me.DatesInfoListView.Name = "DatesInfoListView"
        Me.DatesInfoListView.Size = New System.Drawing.Size(1043, 534)
        Me.DatesInfoListView.TabIndex = 11
        Me.DatesInfoListView.UseCompatibleStateImageBehavior = False
        Me.DatesInfoListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "DateID"
        Me.ColumnHeader6.Width = 0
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
        Me.ColumnHeader3.Text = "Όνομα πατέρα"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ΑΦΜ"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ΑΜΚΑ"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Ημερομηνία"
        '
        'DatesInfoResultsToolStrip
        '
        Me.DatesInfoResultsToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.DatesInfoResultsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResultsOptions_OpenClientToolStripButton, Me.ResultsOptions_FilterOnMainToolStripButton})
        Me.DatesInfoResultsToolStrip.Location = New System.Drawing.Point(0, 39)
        Me.DatesInfoResultsToolStrip.Name = "DatesInfoResultsToolStrip"
        Me.DatesInfoResultsToolStrip.Size = New System.Drawing.Size(1043, 27)
        Me.DatesInfoResultsToolStrip.TabIndex = 12
        Me.DatesInfoResultsToolStrip.Text = "ToolStrip1"
        '
        'ResultsOptions_OpenClientToolStripButton
        '
        Me.ResultsOptions_OpenClientToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResultsOptions_OpenClientToolStripButton.Image = My.Resources.Resources.edit16
        Me.ResultsOptions_OpenClientToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResultsOptions_OpenClientToolStripButton.Name = "ResultsOptions_OpenClientToolStripButton"
        Me.ResultsOptions_OpenClientToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ResultsOptions_OpenClientToolStripButton.Text = "ToolStripButton1"
        Me.ResultsOptions_OpenClientToolStripButton.ToolTipText = "Άνοιγμα καρτέλας χρήστη"
        '
        'ResultsOptions_FilterOnMainToolStripButton
        '
        Me.ResultsOptions_FilterOnMainToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResultsOptions_FilterOnMainToolStripButton.Image = My.Resources.Resources.ok16
        Me.ResultsOptions_FilterOnMainToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResultsOptions_FilterOnMainToolStripButton.Name = "ResultsOptions_FilterOnMainToolStripButton"
        Me.ResultsOptions_FilterOnMainToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.ResultsOptions_FilterOnMainToolStripButton.Text = "ToolStripButton1"
        Me.ResultsOptions_FilterOnMainToolStripButton.ToolTipText = "Εμφάνιση χρήστη στο κύριο παράθυρο"
        '
        'DatesInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1043, 626)
        Me.Controls.Add(Me.DatesInfoListView)
        Me.Controls.Add(Me.DatesInfoResultsToolStrip)
        Me.Controls.Add(Me.DatesInfoToolsToolStrip)
        Me.Controls.Add(Me.DatesInfoStatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DatesInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Λίστες"
        Me.DatesInfoToolsToolStrip.ResumeLayout(False)
        Me.DatesInfoToolsToolStrip.PerformLayout()
        Me.DatesInfoStatusStrip.ResumeLayout(False)
        Me.DatesInfoStatusStrip.PerformLayout()
        Me.DatesInfoResultsToolStrip.ResumeLayout(False)
        Me.DatesInfoResultsToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DatesInfoToolsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents DatesInfoStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ResidencePermit_ToolStripButton As ToolStripButton
    Friend WithEvents DatesInfoListView As ListView
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents SearchClientToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents CountToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents HideExpiredToolStripButton As ToolStripButton
    Friend WithEvents ResidenceContract_ToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Disability_ToolStripButton As ToolStripButton
    Friend WithEvents DatesInfoResultsToolStrip As ToolStrip
    Friend WithEvents ResultsOptions_OpenClientToolStripButton As ToolStripButton
    Friend WithEvents ResultsOptions_FilterOnMainToolStripButton As ToolStripButton
    Friend WithEvents UnemploymentListsToolStripDropDownButton As ToolStripDropDownButton
    Friend WithEvents UnemploymentCardExpire_ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UnemploymentLength_ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Allowances_ToolStripDropDownButton As ToolStripDropDownButton
    Friend WithEvents Allowance_KEAEndingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Allowance_StegasiEndingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Allowance_KOTAppDateToolStripMenuItem As ToolStripMenuItem
End Class
