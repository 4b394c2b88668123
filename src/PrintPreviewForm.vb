' Shows a print preview filling the screen's working area, with toolbar buttons for zoom,
' fit-to-page and printing, and maps mouse wheel turns to page scrolls of the preview control.
' Printing goes through the main window's print dialog and print documents, and closing the form
' makes the main window visible again.
Imports System.Runtime.InteropServices

Public Class PrintPreviewForm

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wp As IntPtr, ByVal lp As IntPtr) As IntPtr
    End Function

    Const WM_MOUSEWHEEL As Integer = &H20A
    Const WM_VSCROLL As Integer = &H115
    Const SB_LINEUP As Integer = 0
    Const SB_LINEDOWN As Integer = 1
    Const SB_PAGEUP As Integer = 2
    Const SB_PAGEDOWN As Integer = 3
    Const SB_ENDSCROLL As Integer = 8

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Debug.Print only runs in debug builds, where it logs every message the form receives.
        Debug.Print(m.ToString())
        If m.Msg = WM_MOUSEWHEEL Then
            ' The wheel delta is the signed high word of the low 32 bits; shifting left 32 then
            ' arithmetically right 48 sign-extends it, so a WParam of &HFF880000 gives -120.
            Dim nDt As Integer = CInt((m.WParam.ToInt64() << 32) >> 48)
            ' A negative delta means the wheel turned toward the user, which pages down.
            If nDt < 0 Then
                SendMessage(PrintPreviewControl.Handle, WM_VSCROLL, SB_PAGEDOWN, IntPtr.Zero)
            Else
                SendMessage(PrintPreviewControl.Handle, WM_VSCROLL, SB_PAGEUP, IntPtr.Zero)
            End If
            ' Ends the scroll sequence after the single page step.
            SendMessage(PrintPreviewControl.Handle, WM_VSCROLL, SB_ENDSCROLL, IntPtr.Zero)
        End If
        ' The base handler still receives every message, including the wheel message.
        MyBase.WndProc(m)
    End Sub


    Private Sub PrintPreviewForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MainWindow.Visible = True
    End Sub


    Private Sub PrintPreviewForm_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub PrintPreviewForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        PrintPreviewControl.Dock = DockStyle.Fill

        Me.Top = 1
        Me.Left = 1
        Me.Width = My.Computer.Screen.WorkingArea.Width
        Me.Height = My.Computer.Screen.WorkingArea.Height
    End Sub


    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
        MainWindow.FormsPrintDialog.Document = PrintPreviewControl.Document
        MainWindow.FormsPrintDialog.AllowPrintToFile = False

        If MainWindow.FormsPrintDialog.ShowDialog() = DialogResult.OK Then
            MainWindow.PrintDocuments.Print()
        End If
    End Sub


    Private Sub ZoomInToolStripButton_Click(sender As Object, e As EventArgs) Handles ZoomInToolStripButton.Click
        ' Checks before adding, so the zoom can still reach about 3.2.
        If PrintPreviewControl.Zoom <= 3 Then
            PrintPreviewControl.Zoom = PrintPreviewControl.Zoom + 0.2
        End If
    End Sub

    Private Sub ZoomOutToolStripButton_Click(sender As Object, e As EventArgs) Handles ZoomOutToolStripButton.Click
        ' From 0.4 one more click gives 0.2, which is the lowest zoom these buttons reach.
        If PrintPreviewControl.Zoom >= 0.4 Then
            PrintPreviewControl.Zoom = PrintPreviewControl.Zoom - 0.2
        End If

    End Sub

    Private Sub ZoomNoToolStripButton_Click(sender As Object, e As EventArgs) Handles ZoomNoToolStripButton.Click
        PrintPreviewControl.Zoom = 1
    End Sub

    Private Sub FullPageToolStripButton_Click(sender As Object, e As EventArgs) Handles FullPageToolStripButton.Click
        ' Lets the control pick a zoom that fits the whole page.
        PrintPreviewControl.AutoZoom = True
    End Sub
End Class
