<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectFromList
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
        Me.SelectTabControl = New System.Windows.Forms.TabControl()
        Me.ChildrenTabPage = New System.Windows.Forms.TabPage()
        Me.ChildrenListView = New System.Windows.Forms.ListView()
        Me.CarsTabPage = New System.Windows.Forms.TabPage()
        Me.CarsListView = New System.Windows.Forms.ListView()
        Me.Users_TabPage = New System.Windows.Forms.TabPage()
        Me.UsersListView = New System.Windows.Forms.ListView()
        Me.HospitalsTabPage = New System.Windows.Forms.TabPage()
        Me.HospitalsListView = New System.Windows.Forms.ListView()
        Me.E9P1Properties_TabPage = New System.Windows.Forms.TabPage()
        Me.E9P1PropertiesListView = New System.Windows.Forms.ListView()
        Me.ActiveRentalsTabPage = New System.Windows.Forms.TabPage()
        Me.ActiveRentalsListView = New System.Windows.Forms.ListView()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.SelectTabControl.SuspendLayout()
        Me.ChildrenTabPage.SuspendLayout()
        Me.CarsTabPage.SuspendLayout()
        Me.Users_TabPage.SuspendLayout()
        Me.HospitalsTabPage.SuspendLayout()
        Me.E9P1Properties_TabPage.SuspendLayout()
        Me.ActiveRentalsTabPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'SelectTabControl
        '
        Me.SelectTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectTabControl.Controls.Add(Me.ChildrenTabPage)
        Me.SelectTabControl.Controls.Add(Me.CarsTabPage)
        Me.SelectTabControl.Controls.Add(Me.Users_TabPage)
        Me.SelectTabControl.Controls.Add(Me.HospitalsTabPage)
        Me.SelectTabControl.Controls.Add(Me.E9P1Properties_TabPage)
        Me.SelectTabControl.Controls.Add(Me.ActiveRentalsTabPage)
        Me.SelectTabControl.Location = New System.Drawing.Point(12, 12)
        Me.SelectTabControl.Name = "SelectTabControl"
        Me.SelectTabControl.SelectedIndex = 0
        Me.SelectTabControl.Size = New System.Drawing.Size(660, 360)
        Me.SelectTabControl.TabIndex = 0
        '
        'ChildrenTabPage
        '
        Me.ChildrenTabPage.Controls.Add(Me.ChildrenListView)
        Me.ChildrenTabPage.Location = New System.Drawing.Point(4, 22)
        Me.ChildrenTabPage.Name = "ChildrenTabPage"
        Me.ChildrenTabPage.Size = New System.Drawing.Size(652, 334)
        Me.ChildrenTabPage.TabIndex = 0
        Me.ChildrenTabPage.Text = "Παιδιά"
        Me.ChildrenTabPage.UseVisualStyleBackColor = True
        '
        'ChildrenListView
        '
        Me.ChildrenListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChildrenListView.FullRowSelect = True
        Me.ChildrenListView.HideSelection = False
        Me.ChildrenListView.MultiSelect = False
        Me.ChildrenListView.Name = "ChildrenListView"
        Me.ChildrenListView.TabIndex = 0
        Me.ChildrenListView.UseCompatibleStateImageBehavior = False
        Me.ChildrenListView.View = System.Windows.Forms.View.Details
        Me.ChildrenListView.Columns.Add("#", 0)
        Me.ChildrenListView.Columns.Add("Επώνυμο", 110)
        Me.ChildrenListView.Columns.Add("Όνομα", 110)
        Me.ChildrenListView.Columns.Add("Πατρώνυμο", 110)
        Me.ChildrenListView.Columns.Add("Μητρώνυμο", 110)
        Me.ChildrenListView.Columns.Add("Ημ. γέννησης", 110)
        Me.ChildrenListView.Columns.Add("ΑΜΚΑ", 110)
        Me.ChildrenListView.Columns.Add("ΑΦΜ", 110)
        '
        'CarsTabPage
        '
        Me.CarsTabPage.Controls.Add(Me.CarsListView)
        Me.CarsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CarsTabPage.Name = "CarsTabPage"
        Me.CarsTabPage.Size = New System.Drawing.Size(652, 334)
        Me.CarsTabPage.TabIndex = 1
        Me.CarsTabPage.Text = "Αυτοκίνητα"
        Me.CarsTabPage.UseVisualStyleBackColor = True
        '
        'CarsListView
        '
        Me.CarsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CarsListView.FullRowSelect = True
        Me.CarsListView.HideSelection = False
        Me.CarsListView.MultiSelect = False
        Me.CarsListView.Name = "CarsListView"
        Me.CarsListView.TabIndex = 0
        Me.CarsListView.UseCompatibleStateImageBehavior = False
        Me.CarsListView.View = System.Windows.Forms.View.Details
        Me.CarsListView.Columns.Add("#", 0)
        Me.CarsListView.Columns.Add("Πινακίδα", 110)
        Me.CarsListView.Columns.Add("Περιγραφή", 110)
        Me.CarsListView.Columns.Add("Τύπος", 110)
        Me.CarsListView.Columns.Add("Χρώμα", 110)
        Me.CarsListView.Columns.Add("Έτος", 110)
        Me.CarsListView.Columns.Add("Ασφαλιστική", 110)
        Me.CarsListView.Columns.Add("Λήξη ασφάλισης", 110)
        '
        'Users_TabPage
        '
        Me.Users_TabPage.Controls.Add(Me.UsersListView)
        Me.Users_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.Users_TabPage.Name = "Users_TabPage"
        Me.Users_TabPage.Size = New System.Drawing.Size(652, 334)
        Me.Users_TabPage.TabIndex = 2
        Me.Users_TabPage.Text = "Χρήστες"
        Me.Users_TabPage.UseVisualStyleBackColor = True
        '
        'UsersListView
        '
        Me.UsersListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsersListView.FullRowSelect = True
        Me.UsersListView.HideSelection = False
        Me.UsersListView.MultiSelect = False
        Me.UsersListView.Name = "UsersListView"
        Me.UsersListView.TabIndex = 0
        Me.UsersListView.UseCompatibleStateImageBehavior = False
        Me.UsersListView.View = System.Windows.Forms.View.Details
        Me.UsersListView.Columns.Add("#", 0)
        Me.UsersListView.Columns.Add("ΑΦΜ", 110)
        Me.UsersListView.Columns.Add("Επώνυμο", 110)
        Me.UsersListView.Columns.Add("Όνομα", 110)
        '
        'HospitalsTabPage
        '
        Me.HospitalsTabPage.Controls.Add(Me.HospitalsListView)
        Me.HospitalsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.HospitalsTabPage.Name = "HospitalsTabPage"
        Me.HospitalsTabPage.Size = New System.Drawing.Size(652, 334)
        Me.HospitalsTabPage.TabIndex = 3
        Me.HospitalsTabPage.Text = "Νοσοκομεία"
        Me.HospitalsTabPage.UseVisualStyleBackColor = True
        '
        'HospitalsListView
        '
        Me.HospitalsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HospitalsListView.FullRowSelect = True
        Me.HospitalsListView.HideSelection = False
        Me.HospitalsListView.MultiSelect = False
        Me.HospitalsListView.Name = "HospitalsListView"
        Me.HospitalsListView.TabIndex = 0
        Me.HospitalsListView.UseCompatibleStateImageBehavior = False
        Me.HospitalsListView.View = System.Windows.Forms.View.Details
        Me.HospitalsListView.Columns.Add("#", 0)
        Me.HospitalsListView.Columns.Add("Νοσοκομείο", 110)
        Me.HospitalsListView.Columns.Add("Όνομα χρήστη", 110)
        Me.HospitalsListView.Columns.Add("Κωδικός", 110)
        '
        'E9P1Properties_TabPage
        '
        Me.E9P1Properties_TabPage.Controls.Add(Me.E9P1PropertiesListView)
        Me.E9P1Properties_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.E9P1Properties_TabPage.Name = "E9P1Properties_TabPage"
        Me.E9P1Properties_TabPage.Size = New System.Drawing.Size(652, 334)
        Me.E9P1Properties_TabPage.TabIndex = 4
        Me.E9P1Properties_TabPage.Text = "Ακίνητα Ε9"
        Me.E9P1Properties_TabPage.UseVisualStyleBackColor = True
        '
        'E9P1PropertiesListView
        '
        Me.E9P1PropertiesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.E9P1PropertiesListView.FullRowSelect = True
        Me.E9P1PropertiesListView.HideSelection = False
        Me.E9P1PropertiesListView.MultiSelect = False
        Me.E9P1PropertiesListView.Name = "E9P1PropertiesListView"
        Me.E9P1PropertiesListView.TabIndex = 0
        Me.E9P1PropertiesListView.UseCompatibleStateImageBehavior = False
        Me.E9P1PropertiesListView.View = System.Windows.Forms.View.Details
        Me.E9P1PropertiesListView.Columns.Add("#", 0)
        Me.E9P1PropertiesListView.Columns.Add("Διεύθυνση", 110)
        Me.E9P1PropertiesListView.Columns.Add("ΤΚ", 110)
        Me.E9P1PropertiesListView.Columns.Add("Δήμος", 110)
        Me.E9P1PropertiesListView.Columns.Add("Τ.μ.", 110)
        '
        'ActiveRentalsTabPage
        '
        Me.ActiveRentalsTabPage.Controls.Add(Me.ActiveRentalsListView)
        Me.ActiveRentalsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.ActiveRentalsTabPage.Name = "ActiveRentalsTabPage"
        Me.ActiveRentalsTabPage.Size = New System.Drawing.Size(652, 334)
        Me.ActiveRentalsTabPage.TabIndex = 5
        Me.ActiveRentalsTabPage.Text = "Μισθωτήρια"
        Me.ActiveRentalsTabPage.UseVisualStyleBackColor = True
        '
        'ActiveRentalsListView
        '
        Me.ActiveRentalsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActiveRentalsListView.FullRowSelect = True
        Me.ActiveRentalsListView.HideSelection = False
        Me.ActiveRentalsListView.MultiSelect = False
        Me.ActiveRentalsListView.Name = "ActiveRentalsListView"
        Me.ActiveRentalsListView.TabIndex = 0
        Me.ActiveRentalsListView.UseCompatibleStateImageBehavior = False
        Me.ActiveRentalsListView.View = System.Windows.Forms.View.Details
        Me.ActiveRentalsListView.Columns.Add("#", 0)
        Me.ActiveRentalsListView.Columns.Add("Αριθμός", 110)
        Me.ActiveRentalsListView.Columns.Add("Στοιχείο 2", 110)
        Me.ActiveRentalsListView.Columns.Add("Στοιχείο 3", 110)
        Me.ActiveRentalsListView.Columns.Add("Στοιχείο 4", 110)
        Me.ActiveRentalsListView.Columns.Add("Αποδοχή", 110)
        Me.ActiveRentalsListView.Columns.Add("Στοιχείο 6", 110)
        '
        'OK
        '
        Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK.Location = New System.Drawing.Point(496, 380)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(85, 30)
        Me.OK.TabIndex = 1
        Me.OK.Text = "Επιλογή"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(587, 380)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(85, 30)
        Me.Cancel.TabIndex = 2
        Me.Cancel.Text = "Άκυρο"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'SelectFromList
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(684, 421)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.SelectTabControl)
        Me.MinimizeBox = False
        Me.Name = "SelectFromList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Επιλογή"
        Me.SelectTabControl.ResumeLayout(False)
        Me.ChildrenTabPage.ResumeLayout(False)
        Me.CarsTabPage.ResumeLayout(False)
        Me.Users_TabPage.ResumeLayout(False)
        Me.HospitalsTabPage.ResumeLayout(False)
        Me.E9P1Properties_TabPage.ResumeLayout(False)
        Me.ActiveRentalsTabPage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SelectTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ChildrenTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ChildrenListView As System.Windows.Forms.ListView
    Friend WithEvents CarsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CarsListView As System.Windows.Forms.ListView
    Friend WithEvents Users_TabPage As System.Windows.Forms.TabPage
    Friend WithEvents UsersListView As System.Windows.Forms.ListView
    Friend WithEvents HospitalsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents HospitalsListView As System.Windows.Forms.ListView
    Friend WithEvents E9P1Properties_TabPage As System.Windows.Forms.TabPage
    Friend WithEvents E9P1PropertiesListView As System.Windows.Forms.ListView
    Friend WithEvents ActiveRentalsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ActiveRentalsListView As System.Windows.Forms.ListView
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
End Class
