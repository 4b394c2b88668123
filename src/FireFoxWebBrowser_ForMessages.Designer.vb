<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FireFoxWebBrowser_ForMessages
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
        Me.ForMessagesGeckoWebBrowser = New Gecko.GeckoWebBrowser()
        Me.SuspendLayout()
        '
        'ForMessagesGeckoWebBrowser
        '
        Me.ForMessagesGeckoWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ForMessagesGeckoWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.ForMessagesGeckoWebBrowser.Name = "ForMessagesGeckoWebBrowser"
        Me.ForMessagesGeckoWebBrowser.Size = New System.Drawing.Size(657, 509)
        Me.ForMessagesGeckoWebBrowser.TabIndex = 0
        Me.ForMessagesGeckoWebBrowser.UseHttpActivityObserver = True
        '
        'FireFoxWebBrowser_ForMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 509)
        Me.Controls.Add(Me.ForMessagesGeckoWebBrowser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FireFoxWebBrowser_ForMessages"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Tax Friend 5 - Έλεγχος TAXISNET"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ForMessagesGeckoWebBrowser As Gecko.GeckoWebBrowser
End Class
