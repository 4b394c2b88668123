' Registers a form with the Windows shell as an app bar, docks it along a screen edge, and
' unregisters it. RegisterAppBar sends ABM_NEW and then calls SetAppBarPosition, so the form must
' be registered before it is positioned. SetAppBarPosition proposes a rectangle, lets the shell
' adjust it, reserves it, and resizes the form to match. RemoveAppBar releases the reserved space.
Imports System.Runtime.InteropServices

Module AppBarHelper

    Public Const ABM_NEW = &H0
    Public Const ABM_REMOVE = &H1
    Public Const ABM_QUERYPOS = &H2
    Public Const ABM_SETPOS = &H3

    Public Const ABE_LEFT = 0
    Public Const ABE_TOP = &H1
    Public Const ABE_RIGHT = &H2
    Public Const ABE_BOTTOM = &H3
    Public Enum ABEdge
        ABE_LEFT = 0
        ABE_TOP = 1
        ABE_RIGHT = 2
        ABE_BOTTOM = 3
    End Enum
    ''' <summary>
    ''' Shared message id, set by each RegisterAppBar call, that the shell uses for app bar
    ''' notifications.
    ''' </summary>
    Public AppBarCallback As UInt32

    Public Structure APPBARDATA
        Public cbSize As UInt32
        Public hWnd As IntPtr
        Public uCallbackMessage As UInt32
        Public uEdge As UInt32
        Public rc As RECT
        Public lParam As Int32
    End Structure

    Public Structure RECT
        Public left As Int32
        Public top As Int32
        Public right As Int32
        Public bottom As Int32
    End Structure

    <DllImport("shell32.dll", EntryPoint:="SHAppBarMessage", CallingConvention:=CallingConvention.StdCall)>
    Public Function SHAppBarMessage(ByVal dwMessage As UInt32, ByRef pData As APPBARDATA) As UInt32
    End Function

    <DllImport("user32.dll", EntryPoint:="RegisterWindowMessage")>
    Public Function RegisterWindowMessage(ByVal lpString As String) As UInt32
    End Function

    Public Sub RegisterAppBar(ByVal frm As Form, ByVal edge As Integer)
        Dim abd As New APPBARDATA

        ' The shell reads cbSize to check the structure's layout.
        abd.cbSize = Marshal.SizeOf(abd)
        abd.hWnd = frm.Handle

        AppBarCallback = RegisterWindowMessage("AppBarMessage")
        abd.uCallbackMessage = AppBarCallback

        SHAppBarMessage(ABM_NEW, abd)
        SetAppBarPosition(frm, edge)
    End Sub

    Public Sub RemoveAppBar(ByVal frm As Form)
        Dim abd As New APPBARDATA

        abd.cbSize = Marshal.SizeOf(abd)
        abd.hWnd = frm.Handle
        SHAppBarMessage(ABM_REMOVE, abd)
    End Sub

    Public Sub SetAppBarPosition(ByVal frm As Form, ByVal edge As Integer)
        Dim abd As New APPBARDATA
        Dim wa As Rectangle

        abd.cbSize = Marshal.SizeOf(abd)
        abd.hWnd = frm.Handle
        abd.uEdge = edge
        wa = Screen.PrimaryScreen.WorkingArea

        Select Case edge
            Case ABE_RIGHT
                ' For example, a working area of 0,0 to 1920,1040 and a form width of 200 give a
                ' proposed rectangle of 1720,0 to 1920,1040.
                abd.rc.left = wa.Right - frm.Width
                abd.rc.right = wa.Right
                abd.rc.top = wa.Top
                abd.rc.bottom = wa.Bottom
        End Select

        ' pData is ByRef, so the shell's adjusted rectangle comes back in abd and is what
        ' ABM_SETPOS reserves.
        SHAppBarMessage(ABM_QUERYPOS, abd)
        SHAppBarMessage(ABM_SETPOS, abd)

        ' Converts the shell's edge coordinates to a size, such as 1920 minus 1720 giving a width
        ' of 200.
        frm.SetBounds(abd.rc.left, abd.rc.top, abd.rc.right - abd.rc.left, abd.rc.bottom - abd.rc.top)
    End Sub

End Module
