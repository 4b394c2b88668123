' Wait screen shown while a caller runs a long task. DisplayWait sets the background for the given
' mode, shows or hides the cancel button, clears CancelAll and disables the calling form;
' CloseWait re-enables and refocuses that form, then closes. Pressing cancel sets CancelAll to
' True before closing.
Imports OpenQA.Selenium.PhantomJS
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Interactions
Imports OpenQA.Selenium.Support.UI



Public Class Wait
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property CallerForm As Form
    Public Property Callerdriver As IWebDriver
    Public Event CancelRequested()

    Private Sub Wait_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub DisplayWait(themode As String, Optional iscanceldisplayed As Boolean = False)

        ' An unmatched mode leaves the current background image unchanged.
        Select Case themode
            Case "start"
                Me.BackgroundImage = My.Resources.waitscreen_start
            Case "wait"
                Me.BackgroundImage = My.Resources.waitscreen_wait
            Case "getinfo"
                Me.BackgroundImage = My.Resources.waitscreen_getinfo
            Case "data"
                Me.BackgroundImage = My.Resources.waitscreen_data
        End Select

        Me.CancelButton.Visible = iscanceldisplayed
        CancelAll = False

        If Not CallerForm Is Nothing Then
            With CallerForm
                .Cursor = Cursors.WaitCursor
                .Enabled = False
            End With

        End If

        ' Refresh paints the form at once, so the chosen image shows even if the calling thread
        ' stays busy afterwards.
        Me.Show()
        Me.Refresh()

    End Sub
    Public Sub CloseWait()

        If Not CallerForm Is Nothing Then
            With CallerForm
                .Cursor = Cursors.Default
                .Enabled = True
                .Activate()
                .Focus()
            End With
        End If

        Me.Close()

    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click

        CancelAll = True

        CloseWait()

    End Sub
End Class
