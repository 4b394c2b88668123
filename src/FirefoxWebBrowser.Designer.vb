<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FirefoxWebBrowser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirefoxWebBrowser))
        Me.FirefoxMTFGeckoWebBrowser = New Gecko.GeckoWebBrowser()
        Me.SuspendLayout()
        '
        'FirefoxMTFGeckoWebBrowser
        '
        Me.FirefoxMTFGeckoWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FirefoxMTFGeckoWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.FirefoxMTFGeckoWebBrowser.Name = "FirefoxMTFGeckoWebBrowser"
        Me.FirefoxMTFGeckoWebBrowser.Size = New System.Drawing.Size(657, 509)
        Me.FirefoxMTFGeckoWebBrowser.TabIndex = 0
        Me.FirefoxMTFGeckoWebBrowser.UseHttpActivityObserver = True
        Me.FirefoxMTFGeckoWebBrowser.UseWaitCursor = True
        '
        'FirefoxWebBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 509)
        Me.Controls.Add(Me.FirefoxMTFGeckoWebBrowser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FirefoxWebBrowser"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Tax Friend 5 Browser"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FirefoxMTFGeckoWebBrowser As Gecko.GeckoWebBrowser
End Class
