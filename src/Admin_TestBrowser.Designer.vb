<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Admin_TestBrowser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Admin_TestBrowser))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.OpenURLToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GoBackToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GoForwardToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OrdersToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Order_TaxisnetLogInFromOtherServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_KEAOLoginFromOtherServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_EFKAIKALoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Order_FillTextbyIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_FillTextbyNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickImagebyIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickImageByNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_FormsClickSubmitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickButtonByIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickButtonByNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickButtonByTagNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickButtonByClassNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickButtonByClassNameAndTextStringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickLinkByHREFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_ClickLinkByPartOfHREFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Order_CheckValuebySetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_CheckValuebyClickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Order_SelectFromDropdownByNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Order_SelectFromDropdownByID = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.InfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.InfoListBox = New System.Windows.Forms.ListBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Info_ClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Info_AddCommentToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Info_SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TestingGeckoWebBrowser = New Gecko.GeckoWebBrowser()
        Me.ToolStrip1.SuspendLayout()
        Me.InfoGroupBox.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenURLToolStripButton, Me.GoBackToolStripButton, Me.GoForwardToolStripButton, Me.OrdersToolStripDropDownButton, Me.CloseToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1086, 39)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'OpenURLToolStripButton
        '
        Me.OpenURLToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenURLToolStripButton.Image = My.Resources.Resources.webtools32
        Me.OpenURLToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenURLToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenURLToolStripButton.Name = "OpenURLToolStripButton"
        Me.OpenURLToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.OpenURLToolStripButton.Text = "ServiceOpenExternalToolStripButton"
        Me.OpenURLToolStripButton.ToolTipText = "Άνοιγμα συνδέσμου"
        '
        'GoBackToolStripButton
        '
        Me.GoBackToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GoBackToolStripButton.Image = My.Resources.Resources.browse_back32
        Me.GoBackToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GoBackToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GoBackToolStripButton.Name = "GoBackToolStripButton"
        Me.GoBackToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.GoBackToolStripButton.Text = "ToolStripButton1"
        Me.GoBackToolStripButton.ToolTipText = "Μετακίνηση στην προηγούμενη σελίδα"
        '
        'GoForwardToolStripButton
        '
        Me.GoForwardToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GoForwardToolStripButton.Image = My.Resources.Resources.browse_forward32
        Me.GoForwardToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GoForwardToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GoForwardToolStripButton.Name = "GoForwardToolStripButton"
        Me.GoForwardToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.GoForwardToolStripButton.Text = "ToolStripButton1"
        Me.GoForwardToolStripButton.ToolTipText = "Μετακίνηση στην επόμενη σελίδα"
        '
        'OrdersToolStripDropDownButton
        '
        Me.OrdersToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OrdersToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Order_TaxisnetLogInFromOtherServicesToolStripMenuItem, Me.Order_KEAOLoginFromOtherServicesToolStripMenuItem, Me.Order_EFKAIKALoginToolStripMenuItem, Me.ToolStripSeparator1, Me.Order_FillTextbyIDToolStripMenuItem, Me.Order_FillTextbyNameToolStripMenuItem, Me.Order_ClickImagebyIDToolStripMenuItem, Me.Order_ClickImageByNameToolStripMenuItem, Me.Order_FormsClickSubmitToolStripMenuItem, Me.Order_ClickButtonByIDToolStripMenuItem, Me.Order_ClickButtonByNameToolStripMenuItem, Me.Order_ClickButtonByTagNameToolStripMenuItem, Me.Order_ClickButtonByClassNameToolStripMenuItem, Me.Order_ClickButtonByClassNameAndTextStringToolStripMenuItem, Me.Order_ClickLinkByHREFToolStripMenuItem, Me.Order_ClickLinkByPartOfHREFToolStripMenuItem, Me.ToolStripSeparator2, Me.Order_CheckValuebySetToolStripMenuItem, Me.Order_CheckValuebyClickToolStripMenuItem, Me.ToolStripSeparator3, Me.Order_SelectFromDropdownByNameToolStripMenuItem, Me.Order_SelectFromDropdownByID})
        Me.OrdersToolStripDropDownButton.Image = My.Resources.Resources.accountant16
        Me.OrdersToolStripDropDownButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OrdersToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OrdersToolStripDropDownButton.Name = "OrdersToolStripDropDownButton"
        Me.OrdersToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.OrdersToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.OrdersToolStripDropDownButton.ToolTipText = "Εντολές"
        '
        'Order_TaxisnetLogInFromOtherServicesToolStripMenuItem
        '
        Me.Order_TaxisnetLogInFromOtherServicesToolStripMenuItem.Name = "Order_TaxisnetLogInFromOtherServicesToolStripMenuItem"
        Me.Order_TaxisnetLogInFromOtherServicesToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_TaxisnetLogInFromOtherServicesToolStripMenuItem.Text = "Taxisnet Login from other services"
        '
        'Order_KEAOLoginFromOtherServicesToolStripMenuItem
        '
        Me.Order_KEAOLoginFromOtherServicesToolStripMenuItem.Name = "Order_KEAOLoginFromOtherServicesToolStripMenuItem"
        Me.Order_KEAOLoginFromOtherServicesToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_KEAOLoginFromOtherServicesToolStripMenuItem.Text = "KEAO Login from other services"
        '
        'Order_EFKAIKALoginToolStripMenuItem
        '
        Me.Order_EFKAIKALoginToolStripMenuItem.Name = "Order_EFKAIKALoginToolStripMenuItem"
        Me.Order_EFKAIKALoginToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_EFKAIKALoginToolStripMenuItem.Text = "EFKA (IKA) Login"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(332, 6)
        '
        'Order_FillTextbyIDToolStripMenuItem
        '
        Me.Order_FillTextbyIDToolStripMenuItem.Name = "Order_FillTextbyIDToolStripMenuItem"
        Me.Order_FillTextbyIDToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_FillTextbyIDToolStripMenuItem.Text = "Fill Text by ID"
        '
        'Order_FillTextbyNameToolStripMenuItem
        '
        Me.Order_FillTextbyNameToolStripMenuItem.Name = "Order_FillTextbyNameToolStripMenuItem"
        Me.Order_FillTextbyNameToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_FillTextbyNameToolStripMenuItem.Text = "Fill Text by Name"
        '
        'Order_ClickImagebyIDToolStripMenuItem
        '
        Me.Order_ClickImagebyIDToolStripMenuItem.Name = "Order_ClickImagebyIDToolStripMenuItem"
        Me.Order_ClickImagebyIDToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickImagebyIDToolStripMenuItem.Text = "Click image by ID"
        '
        'Order_ClickImageByNameToolStripMenuItem
        '
        Me.Order_ClickImageByNameToolStripMenuItem.Name = "Order_ClickImageByNameToolStripMenuItem"
        Me.Order_ClickImageByNameToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickImageByNameToolStripMenuItem.Text = "Click image by Name"
        '
        'Order_FormsClickSubmitToolStripMenuItem
        '
        Me.Order_FormsClickSubmitToolStripMenuItem.Name = "Order_FormsClickSubmitToolStripMenuItem"
        Me.Order_FormsClickSubmitToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_FormsClickSubmitToolStripMenuItem.Text = "Forms: click Submit"
        '
        'Order_ClickButtonByIDToolStripMenuItem
        '
        Me.Order_ClickButtonByIDToolStripMenuItem.Name = "Order_ClickButtonByIDToolStripMenuItem"
        Me.Order_ClickButtonByIDToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickButtonByIDToolStripMenuItem.Text = "Click button by ID"
        '
        'Order_ClickButtonByNameToolStripMenuItem
        '
        Me.Order_ClickButtonByNameToolStripMenuItem.Name = "Order_ClickButtonByNameToolStripMenuItem"
        Me.Order_ClickButtonByNameToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickButtonByNameToolStripMenuItem.Text = "Click button by Name"
        '
        'Order_ClickButtonByTagNameToolStripMenuItem
        '
        Me.Order_ClickButtonByTagNameToolStripMenuItem.Name = "Order_ClickButtonByTagNameToolStripMenuItem"
        Me.Order_ClickButtonByTagNameToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickButtonByTagNameToolStripMenuItem.Text = "Click button by Tagname"
        '
        'Order_ClickButtonByClassNameToolStripMenuItem
        '
        Me.Order_ClickButtonByClassNameToolStripMenuItem.Name = "Order_ClickButtonByClassNameToolStripMenuItem"
        Me.Order_ClickButtonByClassNameToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickButtonByClassNameToolStripMenuItem.Text = "Click button by Classname"
        '
        'Order_ClickButtonByClassNameAndTextStringToolStripMenuItem
        '
        Me.Order_ClickButtonByClassNameAndTextStringToolStripMenuItem.Name = "Order_ClickButtonByClassNameAndTextStringToolStripMenuItem"
        Me.Order_ClickButtonByClassNameAndTextStringToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickButtonByClassNameAndTextStringToolStripMenuItem.Text = "Click button by Classname+Text string"
        '
        'Order_ClickLinkByHREFToolStripMenuItem
        '
        Me.Order_ClickLinkByHREFToolStripMenuItem.Name = "Order_ClickLinkByHREFToolStripMenuItem"
        Me.Order_ClickLinkByHREFToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickLinkByHREFToolStripMenuItem.Text = "Click link by HREF"
        '
        'Order_ClickLinkByPartOfHREFToolStripMenuItem
        '
        Me.Order_ClickLinkByPartOfHREFToolStripMenuItem.Name = "Order_ClickLinkByPartOfHREFToolStripMenuItem"
        Me.Order_ClickLinkByPartOfHREFToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_ClickLinkByPartOfHREFToolStripMenuItem.Text = "Click link by part of HREF"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(332, 6)
        '
        'Order_CheckValuebySetToolStripMenuItem
        '
        Me.Order_CheckValuebySetToolStripMenuItem.Name = "Order_CheckValuebySetToolStripMenuItem"
        Me.Order_CheckValuebySetToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_CheckValuebySetToolStripMenuItem.Text = "Check value by set value"
        '
        'Order_CheckValuebyClickToolStripMenuItem
        '
        Me.Order_CheckValuebyClickToolStripMenuItem.Name = "Order_CheckValuebyClickToolStripMenuItem"
        Me.Order_CheckValuebyClickToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_CheckValuebyClickToolStripMenuItem.Text = "Check value by Click"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(332, 6)
        '
        'Order_SelectFromDropdownByNameToolStripMenuItem
        '
        Me.Order_SelectFromDropdownByNameToolStripMenuItem.Name = "Order_SelectFromDropdownByNameToolStripMenuItem"
        Me.Order_SelectFromDropdownByNameToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.Order_SelectFromDropdownByNameToolStripMenuItem.Text = "Select from dropdown list by Name"
        '
        'Order_SelectFromDropdownByID
        '
        Me.Order_SelectFromDropdownByID.Name = "Order_SelectFromDropdownByID"
        Me.Order_SelectFromDropdownByID.Size = New System.Drawing.Size(335, 26)
        Me.Order_SelectFromDropdownByID.Text = "Select from dropdown list by ID"
        '
        'CloseToolStripButton
        '
        Me.CloseToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CloseToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CloseToolStripButton.Image = My.Resources.Resources.checkafmerror
        Me.CloseToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CloseToolStripButton.Name = "CloseToolStripButton"
        Me.CloseToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.CloseToolStripButton.Text = "ToolStripButton1"
        Me.CloseToolStripButton.ToolTipText = "Αποθήκευση και έξοδος"
        '
        'InfoGroupBox
        '
        Me.InfoGroupBox.Controls.Add(Me.InfoListBox)
        Me.InfoGroupBox.Controls.Add(Me.ToolStrip2)
        Me.InfoGroupBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.InfoGroupBox.Location = New System.Drawing.Point(501, 39)
        Me.InfoGroupBox.Name = "InfoGroupBox"
        Me.InfoGroupBox.Size = New System.Drawing.Size(585, 487)
        Me.InfoGroupBox.TabIndex = 2
        Me.InfoGroupBox.TabStop = False
        Me.InfoGroupBox.Text = "Πληροφορίες"
        '
        'InfoListBox
        '
        Me.InfoListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoListBox.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoListBox.FormattingEnabled = True
        Me.InfoListBox.HorizontalScrollbar = True
        Me.InfoListBox.ItemHeight = 20
        Me.InfoListBox.Location = New System.Drawing.Point(3, 45)
        Me.InfoListBox.Name = "InfoListBox"
        Me.InfoListBox.ScrollAlwaysVisible = True
        Me.InfoListBox.Size = New System.Drawing.Size(579, 439)
        Me.InfoListBox.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info_ClearToolStripButton, Me.Info_AddCommentToolStripButton, Me.Info_SaveToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 18)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(579, 27)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Info_ClearToolStripButton
        '
        Me.Info_ClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Info_ClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.Info_ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Info_ClearToolStripButton.Name = "Info_ClearToolStripButton"
        Me.Info_ClearToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.Info_ClearToolStripButton.Text = "ToolStripButton1"
        Me.Info_ClearToolStripButton.ToolTipText = "Καθαρισμός"
        '
        'Info_AddCommentToolStripButton
        '
        Me.Info_AddCommentToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Info_AddCommentToolStripButton.Image = My.Resources.Resources.add16
        Me.Info_AddCommentToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Info_AddCommentToolStripButton.Name = "Info_AddCommentToolStripButton"
        Me.Info_AddCommentToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.Info_AddCommentToolStripButton.Text = "ToolStripButton1"
        Me.Info_AddCommentToolStripButton.ToolTipText = "Προσθήκη σχολίου διαχειριστή"
        '
        'Info_SaveToolStripButton
        '
        Me.Info_SaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Info_SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Info_SaveToolStripButton.Image = My.Resources.Resources.save32
        Me.Info_SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Info_SaveToolStripButton.Name = "Info_SaveToolStripButton"
        Me.Info_SaveToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.Info_SaveToolStripButton.Text = "ToolStripButton1"
        Me.Info_SaveToolStripButton.ToolTipText = "Αποθήκευση"
        '
        'TestingGeckoWebBrowser
        '
        Me.TestingGeckoWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestingGeckoWebBrowser.Location = New System.Drawing.Point(0, 39)
        Me.TestingGeckoWebBrowser.Name = "TestingGeckoWebBrowser"
        Me.TestingGeckoWebBrowser.Size = New System.Drawing.Size(501, 487)
        Me.TestingGeckoWebBrowser.TabIndex = 3
        Me.TestingGeckoWebBrowser.UseHttpActivityObserver = True
        Me.TestingGeckoWebBrowser.UseWaitCursor = True
        '
        'Admin_TestBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1086, 526)
        Me.Controls.Add(Me.TestingGeckoWebBrowser)
        Me.Controls.Add(Me.InfoGroupBox)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Admin_TestBrowser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Browser δοκιμών"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.InfoGroupBox.ResumeLayout(False)
        Me.InfoGroupBox.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents CloseToolStripButton As ToolStripButton
    Friend WithEvents InfoGroupBox As GroupBox
    Friend WithEvents TestingGeckoWebBrowser As Gecko.GeckoWebBrowser
    Friend WithEvents GoBackToolStripButton As ToolStripButton
    Friend WithEvents GoForwardToolStripButton As ToolStripButton
    Friend WithEvents OpenURLToolStripButton As ToolStripButton
    Friend WithEvents OrdersToolStripDropDownButton As ToolStripDropDownButton
    Friend WithEvents Order_FillTextbyIDToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_FillTextbyNameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_ClickImageByNameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_ClickImagebyIDToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_FormsClickSubmitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_ClickButtonByIDToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InfoListBox As ListBox
    Friend WithEvents Order_ClickButtonByNameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_ClickButtonByTagNameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_ClickButtonByClassNameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_ClickButtonByClassNameAndTextStringToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_ClickLinkByHREFToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_ClickLinkByPartOfHREFToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Order_CheckValuebySetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_CheckValuebyClickToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_TaxisnetLogInFromOtherServicesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Order_KEAOLoginFromOtherServicesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_EFKAIKALoginToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Order_SelectFromDropdownByNameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Order_SelectFromDropdownByID As ToolStripMenuItem
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents Info_ClearToolStripButton As ToolStripButton
    Friend WithEvents Info_SaveToolStripButton As ToolStripButton
    Friend WithEvents Info_AddCommentToolStripButton As ToolStripButton
End Class
