' Drives a side panel that walks the user through a web service's steps.
' ReloadCommandsToolStripButton_Click loads the active service's command set, then
' FillCommandsDatagridList turns it into numbered rows and FillInfoTab turns it into reference
' text. A click on a row's step button runs that command through ExecuteCommand, which types field
' values and keys into whatever window has focus, using SendKeys. Field values and most
' credentials come from CommandCenterActiveUser, which the load handler, the client drop-down, the
' user picker and the edit dialog replace. The credential buttons choose the username and password
' for CommandsSettings_TypeLoginRequired, then type them or copy them to the clipboard.
Imports System.Text
Imports System.Runtime.InteropServices

Public Class MTF5_CommandCenter
    ' Import the win32 libraries
    ' FIND WINDOW BY TITLE
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function FindWindow(lpClassName As String, lpWindowName As String) As IntPtr
    End Function

    ' FIND WINDOW BY CLASS/TYPE
    <DllImport("user32.dll", SetLastError:=True)>
    Private Shared Function FindWindowEx(parentHandle As IntPtr, childAfter As IntPtr, className As String, windowTitle As String) As IntPtr
    End Function

    ''' <summary>
    ''' Fills the RECT with the outer edges of the window in screen coordinates;
    ''' MoveWindowToBottomRight only needs the differences between them.
    ''' </summary>
    <DllImport("user32.dll")>
    Private Shared Function GetWindowRect(ByVal hWnd As IntPtr, ByRef lpRect As RECT) As Boolean
    End Function

    ''' <summary>
    ''' In this class it is only called with SWP_NOSIZE Or SWP_NOZORDER, so of the geometry
    ''' arguments only X and Y have any effect.
    ''' </summary>
    <DllImport("user32.dll")>
    Private Shared Function SetWindowPos(ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As UInt32) As Boolean
    End Function

    ''' <summary>
    ''' Copies at most nMaxCount minus one characters plus a terminator into the StringBuilder and
    ''' returns how many were copied, zero when the window has no title.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto)>
    Private Shared Function GetWindowText(ByVal hWnd As IntPtr, ByVal lpString As StringBuilder, ByVal nMaxCount As Integer) As Integer
    End Function

    ' The win32 structures
    <StructLayout(LayoutKind.Sequential)>
    Public Structure RECT
        ''' <summary>
        ''' Sequential layout keeps the field order Left, Top, Right, Bottom, which is the order
        ''' GetWindowRect writes through the ByRef argument.
        ''' </summary>
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    ' Flags for positioning
    Private Const SWP_NOSIZE As UInt32 = &H1
    ''' <summary>
    ''' With SWP_NOSIZE the cx and cy arguments are ignored, and with SWP_NOZORDER hWndInsertAfter
    ''' is ignored, so passing 0 and IntPtr.Zero for them moves the window without resizing it or
    ''' changing its stacking.
    ''' </summary>
    Private Const SWP_NOZORDER As UInt32 = &H4

    ''' <summary>
    ''' Toggle for the two-press protocol of the choosefromlist_child and choosefromlist_car
    ''' commands in ExecuteCommand. The child and car commands share it, so a pick made by one is
    ''' consumed by whichever of them runs next.
    ''' </summary>
    Private IsListEntrySelected As Boolean = False
    ''' <summary>
    ''' Set after the first RegisterAppBar call, so later calls to SetWindowSize (for example each
    ''' commands reload) never register the form a second time.
    ''' </summary>
    Private IsAppbarActive As Boolean = False
    ''' <summary>
    ''' The user whose data is typed, shown and decrypted by every step and credential button; the
    ''' Load handler, the client drop-down, the user picker and the edit dialog replace it.
    ''' </summary>
    Private CommandCenterActiveUser As New DataUsers

    ''' <summary>
    ''' Walks the top-level windows in the order FindWindowEx returns them and gives back the first
    ''' whose title contains the text, or IntPtr.Zero if none does.
    ''' </summary>
    Private Function FindWindowByPartialTitle(ByVal thePartial As String) As IntPtr

        ' Loop through all windows and find one with a partial title
        Dim hWnd As IntPtr = IntPtr.Zero
        Dim lastWnd As IntPtr = IntPtr.Zero

        Do
            ' With a zero parent, FindWindowEx returns the top-level window that comes after
            ' lastWnd, so starting from zero and feeding each result back in visits them one by
            ' one until it returns zero.
            lastWnd = FindWindowEx(IntPtr.Zero, lastWnd, Nothing, Nothing)
            If lastWnd = IntPtr.Zero Then Exit Do

            ' Get the window title
            Dim winTitle As String = GetWindowTitle(lastWnd)
            ' The comparison ignores case: "admin tools" matches a title like "Admin Tools -
            ' Main". An empty partial text is contained in every title, so it returns the first
            ' window visited.
            If winTitle.ToLower.Contains(thePartial.ToLower) Then
                hWnd = lastWnd
                Return hWnd
            End If
        Loop

        Return IntPtr.Zero
    End Function

    Private Function GetWindowTitle(ByVal hWnd As IntPtr) As String
        ' Titles longer than 255 characters come back cut to that length, which still works for
        ' the substring match.
        Dim buff As New StringBuilder(256)
        Dim result = GetWindowText(hWnd, buff, buff.Capacity)

        ' A zero count covers both an untitled window and a failed call; both become an empty
        ' string so the caller can call ToLower on it safely.
        If result > 0 Then
            Return buff.ToString
        Else
            Return ""
        End If
    End Function

    Private Sub MoveWindowToBottomRight(ByVal partialTitle As String)

        ' Does nothing when no window title contains the text.
        Dim hWnd As IntPtr = FindWindowByPartialTitle(partialTitle)

        If hWnd = IntPtr.Zero Then
            Exit Sub
        End If

        ' Get the window size
        Dim rect As New RECT()
        GetWindowRect(hWnd, rect)

        ' Width and height come from the rectangle edges, for example Left 100, Right 500, Top 50,
        ' Bottom 350 gives cx 400 and cy 300.
        Dim cx As Integer = rect.Right - rect.Left
        Dim cy As Integer = rect.Bottom - rect.Top

        ' Get the screen resolution
        Dim res As Rectangle = Screen.PrimaryScreen.WorkingArea

        ' Bottom right
        Dim x As Integer = res.Right - cx
        ' The working area excludes the taskbar. With a 1920 by 1040 working area and that 400 by
        ' 300 window, x is 1520 and y is 740, so the window's corner touches the working area's
        ' corner.
        Dim y As Integer = res.Bottom - cy

        ' Move the window
        SetWindowPos(hWnd, IntPtr.Zero, x, y, 0, 0, SWP_NOSIZE Or SWP_NOZORDER)
    End Sub

    Private Sub MTF5_CommandCenter_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The height must be stored before ExportSettings runs, so the next SetWindowSize(False)
        ' can restore it.
        CommandsSettings_WindowSizeHeight = Me.Height
        ExportSettings()
        ' The other window is moved only in app-bar mode, right after this form is removed as an
        ' app bar.
        If CommandsSettings_AppBarActivation Then
            AppBarHelper.RemoveAppBar(Me)
            MoveWindowToBottomRight("Admin Tools")
        End If
    End Sub

    Private Sub MTF5_CommandCenter_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' From here on, this form reads user data only through its own field, not through
        ' ActiveUserInfo.
        CommandCenterActiveUser = ActiveUserInfo

        ' Opens the service page first, then loads and shows its command set, sizes the window and
        ' fills the info list, all through the buttons' click handlers.
        ReloadWebpageToolStripButton.PerformClick()
        ReloadCommandsToolStripButton.PerformClick()

        ' The first entry is added as the checked client; its Index becomes the menu item's Tag
        ' and the duplicate key.
        AddToClientList(CommandCenterActiveUser)

        ' An empty AFMSoulmate means there is no second person to offer in the client list.
        If Not CommandCenterActiveUser.AFMSoulmate = "" Then
            Dim sm_index As Integer = GetUserIndexsbyAFM(CommandCenterActiveUser.AFMSoulmate)
            If sm_index > -1 Then
                ' Index is set before AddToClientList because the menu item's Tag and the
                ' duplicate check both come from it; a later click looks the user up with
                ' UsersInfo(Tag).
                UsersInfo(sm_index).Index = CStr(sm_index).Trim
                ' Passing True adds the entry unchecked and leaves the active user's check mark in
                ' place.
                AddToClientList(UsersInfo(GetUserIndexsbyAFM(CommandCenterActiveUser.AFMSoulmate)), True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reset forces a 310-pixel-wide, full-height panel; otherwise only the height is restored and
    ''' the width is left as it is.
    ''' </summary>
    Private Sub SetWindowSize(ByVal reset As Boolean)
        ' Set the command center app size
        If reset Then
            Me.Width = 310
            Me.Height = Screen.PrimaryScreen.WorkingArea.Height
        Else
            ' A saved height of 300 or less, including the 0 of a never-saved setting, falls back
            ' to the full working-area height; for example, a saved 250 gives the full height.
            If CommandsSettings_WindowSizeHeight > 300 Then
                Me.Height = CommandsSettings_WindowSizeHeight
            Else
                Me.Height = Screen.PrimaryScreen.WorkingArea.Height
            End If
        End If

        If CommandsSettings_AppBarActivation Then
            If IsAppbarActive = False Then
                AppBarHelper.RegisterAppBar(Me, AppBarHelper.ABEdge.ABE_RIGHT)
                IsAppbarActive = True
            End If
        Else
            ' Outside app-bar mode the form is placed flush with the bottom-right corner of the
            ' primary working area, using the width and height just set.
            Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Right - Me.Width, Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height)
        End If
    End Sub

    ''' <summary>
    ''' Empties the step grid and sets the column widths before FillCommandsDatagridList adds rows.
    ''' </summary>
    Private Sub ClearAll()
        With CommandsDataGridView
            .Rows.Clear()
            .Columns(0).Width = 40
            .Columns(1).Width = 60
            ' The description column takes 90% of the grid width minus the two fixed columns, for
            ' example a 300-pixel grid gives 270 - 40 - 60 = 170.
            .Columns(2).Width = (.Width * 0.9) - .Columns(0).Width - .Columns(1).Width
        End With
    End Sub

    ''' <summary>
    ''' Adds a drop-down entry for a user unless one with the same Index exists; in that case
    ''' IsClientAlreadyAdded has already shown a message. A normal add makes the new entry the only
    ''' checked one, while isextra adds it unchecked.
    ''' </summary>
    Private Sub AddToClientList(ByVal theuser As DataUsers, Optional ByVal isextra As Boolean = False)
        ' Add a client to toolbar list
        Try
            With theuser
                ' Check if a user is already added
                If IsClientAlreadyAdded(.Index) Then Exit Sub

                If Not isextra Then
                    ' Clearing the other check marks first means only the new entry is left
                    ' checked.
                    ClearUserListChecked()
                End If

                Dim newuser As ToolStripMenuItem = New ToolStripMenuItem
                newuser.Text = .Eponimo & " " & .Onoma
                ' The Tag holds the user's Index as text; the drop-down handler later uses it to
                ' look up UsersInfo.
                newuser.Tag = .Index
                newuser.Checked = Not isextra
                ChangeClientToolStripDropDownButton.DropDownItems.Add(newuser)

                ' The info list always shows CommandCenterActiveUser, which this method does not
                ' change, so for an extra user it just redraws the same content.
                RefreshInfoList()
            End With
        Catch ex As Exception
            MsgBox("Αποτυχία προσθήκης χρήστη." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Αποτυχία")
        End Try
    End Sub

    ''' <summary>
    ''' Drop-down entries from position 2 on are the client entries; the first two are left alone.
    ''' With fewer than three items there are no client entries to uncheck.
    ''' </summary>
    Private Sub ClearUserListChecked()
        With ChangeClientToolStripDropDownButton
            If .DropDownItems.Count < 3 Then Exit Sub
            For i = 2 To .DropDownItems.Count - 1
                ' The cast assumes every item from position 2 onwards is a ToolStripMenuItem,
                ' which AddToClientList ensures for the entries it adds.
                CType(.DropDownItems(i), ToolStripMenuItem).Checked = False
            Next
        End With
    End Sub

    Private Sub RefreshInfoList()
        ' Refresh the Info List
        With InfoListView
            ' Set width
            .Columns(0).Width = .Width * 0.95
            ' Item order matters: InfoListView_DoubleClick treats item 0 as the user entry.
            .Items.Clear()

            ' Set user
            .Items.Add(CommandCenterActiveUser.Eponimo & " " & CommandCenterActiveUser.Onoma, 0)

            ' Set active service
            .Items.Add(GetServiceName(ActiveService), 1)
            ' The tooltip adds the service description to the name shown in the list, plus a note
            ' that double-clicking the name changes the user.
            CommandsToolTip.SetToolTip(InfoListView, GetServiceName(ActiveService) & vbNewLine & GetServiceDescription(ActiveService) & vbNewLine & vbNewLine & "(Διπλό κλικ στο όνομα για αλλαγή χρήστη).")
        End With
    End Sub

    ''' <summary>
    ''' The help URL is stored in the button's Tag, where ServiceHelpToolStripButton_Click reads it;
    ''' the button is enabled only when the URL is not empty.
    ''' </summary>
    Public Sub CheckServiceHelp()
        With ServiceHelpToolStripButton
            .Tag = GetServiceHelpURL(ActiveService)
            If Not .Tag = "" Then
                .Enabled = True
            Else
                .Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' VB's string = treats Nothing as equal to "", so a Nothing field comes back as "" and the
    ''' callers can concatenate it or pass it on without a null check.
    ''' </summary>
    Private Function FieldTextNoBlank(ByVal thefield As String) As String
        If thefield = "" Then Return "" Else Return thefield
    End Function

    ''' <summary>
    ''' Rebuilds the step grid from ActiveCommandSet and, for any addinfo commands, the info tab. It
    ''' also sets the logo, tooltip and enabled state of the credentials controls for the current
    ''' login type.
    ''' </summary>
    Private Sub FillCommandsDatagridList()
        Dim thetype As String = ""
        ' Enabled again on each fill; only an unknown or empty login type disables it in the Case
        ' Else below.
        CredentialsOptionsToolStripSplitButton.Enabled = True

        ' Set the image on the Login Credentials of the service with service-specific images
        Select Case CommandsSettings_TypeLoginRequired
            Case "AADE"
                LoginCredentialsPictureBox.Image = My.Resources.logos_aade
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης ΑΑΔΕ (taxisnet). Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "EFKA"
                LoginCredentialsPictureBox.Image = My.Resources.logos_efka
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης ΕΦΚΑ-ΙΚΑ. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "OAED"
                LoginCredentialsPictureBox.Image = My.Resources.logos_dypa
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης ΔΥΠΑ. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "KEAO"
                LoginCredentialsPictureBox.Image = My.Resources.logos_keao
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης ΚΕΑΟ. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "Dimos"
                LoginCredentialsPictureBox.Image = My.Resources.logos_municipality
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης του Δήμου που επιλέξατε. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "Epimelitirio"
                LoginCredentialsPictureBox.Image = My.Resources.logos_kede
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης του Επιμελητηρίου που επιλέξατε. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "GEMI"
                LoginCredentialsPictureBox.Image = My.Resources.logos_gemi
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης ΓΕΜΗ. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "eTimologio"
                LoginCredentialsPictureBox.Image = My.Resources.logos_mydata
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης e-Timologio. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "eTimologio_Filikos"
                LoginCredentialsPictureBox.Image = My.Resources.logos_mydata
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με Φιλικούς κωδικοιύς πρόσβασης e-Timologio. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            Case "Hospital"
                LoginCredentialsPictureBox.Image = My.Resources.logos_hospital
                thetype = "Η υπηρεσία αυτή απαιτεί είσοδο με κωδικοιύς πρόσβασης του νοσοκομείου. Αν σας ζητηθούν στοιχεία, επιλέξτε το πεδίο USERNAME και πατήστε το πλήκτρο με το κλειδί για εισαγωγή των δεδομένων."
            ' Any login type not listed here counts as needing no credentials, which also makes
            ' the credential buttons unusable.
            Case Else
                LoginCredentialsPictureBox.Image = Nothing
                CredentialsOptionsToolStripSplitButton.Enabled = False
                thetype = "Η υπηρεσία αυτή δεν απαιτεί κωδικούς εισόδου."
        End Select

        CommandsToolTip.SetToolTip(LoginCredentialsPictureBox, thetype)

        ' Not reset on each pass of the loop, so a command type other than info, action or login
        ' reuses the previous row's image, or none on the first row.
        Dim reusableimage As Image
        ' A single Button instance is passed for every row's button cell; the cell's Value is then
        ' replaced with the step label.
        Dim reusablebutton As New Button

        CommandsDataGridView.Rows.Clear()
        ' With an empty set the status label keeps its previous text, and OtherInfoTextBox is not
        ' refreshed.
        If ActiveCommandSet.Count = 0 Then Exit Sub

        With ActiveCommandSet
            For i = 0 To .Count - 1
                Select Case .Item(i).CommandType
                    Case "info"
                        reusableimage = CommandsImageList.Images(0)
                    Case "action"
                        reusableimage = CommandsImageList.Images(1)
                    Case "login"
                        reusableimage = CommandsImageList.Images(2)
                End Select

                ' An addinfo command never becomes a row; it only writes to the info tab. Each one
                ' replaces the text box content, so the last addinfo command wins.
                If .Item(i).CommandType = "addinfo" Then
                    ' Add info to the info tab
                    FillInfoTab(.Item(i).CommandGo)
                Else
                    ' Info rows are skipped while the show-only-commands button is checked; the
                    ' empty Then branch exists only to skip them.
                    If .Item(i).CommandType = "info" And ShowOnlyCommandsToolStripButton.Checked Then
                    Else
                        ' Add commands
                        CommandsDataGridView.Rows.Add(reusableimage, reusablebutton, .Item(i).CommandDescription)
                        ' The Tag stores the command's position in ActiveCommandSet, so a click
                        ' still finds the right command when rows were skipped. For example, with
                        ' [info, action] and info rows hidden, the single row has Tag 1.
                        CommandsDataGridView.Rows(CommandsDataGridView.Rows.Count - 1).Tag = i
                        ' The step label numbers by position in the set, so in that example the
                        ' only row reads step 2.
                        CommandsDataGridView.Rows(CommandsDataGridView.Rows.Count - 1).Cells(1).Value = "Βήμα:" & i + 1
                    End If
                End If
            Next
        End With

        ' Counts the rows shown, not the commands in the set.
        TotalCommandsToolStripStatusLabel.Text = "" & CommandsDataGridView.Rows.Count & " βήματα"
    End Sub

    ''' <summary>
    ''' Puts the description cell of the given row in bold and all other rows in the regular grid
    ''' font. A stepindex of -1, as with a header click, only removes the bold.
    ''' </summary>
    Private Sub HighlightStep(ByVal stepindex As Integer)
        With CommandsDataGridView
            If .RowCount = 0 Then Exit Sub
            For i As Integer = 0 To .RowCount - 1
                Dim oldfont As Font = .Rows(i).Cells(2).Style.Font
                .Rows(i).Cells(2).Style.Font = New Font(.Font, FontStyle.Regular)
                ' Each replaced Style.Font is disposed so that repeated clicks don't leave Font
                ' objects alive.
                If oldfont IsNot Nothing Then oldfont.Dispose()
            Next

            If stepindex > -1 Then
                Dim regularfont As Font = .Rows(stepindex).Cells(2).Style.Font
                .Rows(stepindex).Cells(2).Style.Font = New Font(.Font, FontStyle.Bold)
                If regularfont IsNot Nothing Then regularfont.Dispose()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds the info tab text from a "|"-separated list; the key after the first ":" of each part
    ''' picks which user, children or car details to list.
    ''' </summary>
    Private Sub FillInfoTab(ByVal thecommandstring As String)
        If thecommandstring = "" Then Exit Sub
        Dim commandset() As String = Split(thecommandstring, "|")
        If commandset.Length = 0 Then Exit Sub

        Dim theinfotext As String = "Στην καρτέλα αυτή εμφανίζονται οι πληροφορίες που χρειάζονται στην υπηρεσία αυτή και δεν μπορούν να εισαχθούν αυτόματα μέσω των εντολών. Μπορείτε να κάνετε Αντιγραφή (Ctrl+C) και Επικόλληση (Ctrl+V) τα στοιχεία αυτά στα αντίστοιχα πεδία ή να συμπληρώσετε τα πεδία βάσει των στοιχείων που εμφανίζονται εδώ." & vbNewLine & vbNewLine & "---" & vbNewLine & vbNewLine

        For i = 0 To commandset.Length - 1
            Dim temparr() As String = Split(commandset(i), ":")
            Select Case temparr(1)
                Case "InfoTab_AllChildren"
                    ' Lists only children whose AFMOwner is the active user's AFM, one block per
                    ' child.
                    If ChildrenInfo.Count > 0 Then
                        For k = 0 To ChildrenInfo.Count - 1
                            If ChildrenInfo(k).AFMOwner = CommandCenterActiveUser.AFM Then
                                With ChildrenInfo(k)
                                    theinfotext &= vbNewLine
                                    theinfotext &= "Στοιχεία παιδιού" & vbNewLine
                                    theinfotext &= .Surname & " " & .Firstname & " του " & .FathersName & " και της " & .MothersName & vbNewLine
                                    theinfotext &= "ΑΜΚΑ: " & .AMKA & vbNewLine
                                    theinfotext &= "ΑΦΜ: " & .AFM & vbNewLine
                                    ' A negative Gender or EducationType means no choice was made;
                                    ' the label is written with no value instead of indexing the
                                    ' list.
                                    If .Gender > -1 Then theinfotext &= "Φύλο: " & ChildGenderList(.Gender) & vbNewLine Else theinfotext &= "Φύλο:" & vbNewLine
                                    theinfotext &= "Ημερ/νία γέννησης: " & GetDateStringFromDate(.BirthDate, False) & vbNewLine
                                    If .EducationType > -1 Then theinfotext &= "Επίπεδο εκπαίδευσης: " & EducationTypeList(.EducationType) & vbNewLine Else theinfotext &= "Επίπεδο εκπαίδευσης:" & vbNewLine
                                    theinfotext &= "Αρ. ακαδημαϊκής ταυτότητας: " & .UniversityID & vbNewLine
                                    theinfotext &= "Ημερ/νία εγγραφής σε σχολή: " & GetDateStringFromDate(.IEKRegistrationDate, False) & vbNewLine
                                    theinfotext &= "Σχολικό έτος: " & .SchoolYear & vbNewLine
                                    theinfotext &= "Όνομα σχολείου: " & .SchoolName & vbNewLine
                                    theinfotext &= "Τάξη: " & .SchoolClass & vbNewLine
                                    theinfotext &= "Α.Μ. myschool: " & .SchoolID & vbNewLine
                                    theinfotext &= "Ημερ/νία αποφοίτησης από σχολείο: " & GetDateStringFromDate(.SchoolEndDate, False) & vbNewLine
                                End With
                            End If
                        Next
                    End If
                Case "InfoTab_AllCars"
                    If CarsInfo.Count > 0 Then
                        For k = 0 To CarsInfo.Count - 1
                            ' Cars must belong to the active user and be marked Active.
                            If CarsInfo(k).AFMOwner = CommandCenterActiveUser.AFM And CarsInfo(k).Active Then
                                With CarsInfo(k)
                                    theinfotext &= vbNewLine
                                    theinfotext &= "Στοιχεία ΙΧ" & vbNewLine
                                    theinfotext &= "Πινακίδα: " & .Plate & vbNewLine
                                    theinfotext &= "Περιγραφή: " & .Description & vbNewLine
                                    theinfotext &= "Έτος πρώτης κυκλοφορίας: " & .Year & vbNewLine
                                    theinfotext &= "Ασφαλιστική εταιρία: " & .InsuranceCompany & vbNewLine
                                    theinfotext &= "Ημερ/νία λήξης ασφαλιστηρίου: " & GetDateStringFromDate(.InsuranceEndDate, False) & vbNewLine
                                End With
                            End If
                        Next
                    End If
                Case "Gender%"
                    If CommandCenterActiveUser.Gender > -1 Then theinfotext &= "Φύλο: " & GenderList(CommandCenterActiveUser.Gender) & vbNewLine Else theinfotext &= "Φύλο:" & vbNewLine
                Case "FamilyStatus%"
                    If CommandCenterActiveUser.FamilyStatus > -1 Then theinfotext &= "Οικογενειακή κατάσταση: " & FamilyStatusList(CommandCenterActiveUser.FamilyStatus) & vbNewLine Else theinfotext &= "Οικογενειακή κατάσταση:" & vbNewLine
                Case "EducationType%"
                    If CommandCenterActiveUser.EducationType > -1 Then theinfotext &= "Επίπεδο εκπαίδευσης: " & EducationTypeList(CommandCenterActiveUser.EducationType) & vbNewLine Else theinfotext &= "Επίπεδο εκπαίδευσης:" & vbNewLine
                ' These three keys are shown as yes or no. ΝΑΙ is written only when the field
                ' value is exactly a single space; any other value, including an empty one, gives
                ' ΟΧΙ.
                Case "DisabilityActive", "IsForeigner", "HomeAddress_NoRent"
                    ' Do a Yes-No check
                    theinfotext &= GetIndexOfFieldsNamebyID(temparr(1)) & ": "
                    If FieldTextNoBlank(GetFieldInfo(temparr(1), CommandCenterActiveUser)) = " " Then
                        theinfotext &= "ΝΑΙ"
                    Else
                        theinfotext &= "ΟΧΙ"
                    End If
                    theinfotext &= vbNewLine
                Case Else
                    ' Other keys print their display name, looked up by field ID, and the user's
                    ' field value; a missing value leaves the label with nothing after it.
                    theinfotext &= GetIndexOfFieldsNamebyID(temparr(1)) & ": "
                    theinfotext &= FieldTextNoBlank(GetFieldInfo(temparr(1), CommandCenterActiveUser))
                    theinfotext &= vbNewLine
            End Select
        Next

        ' Replaces, rather than appends to, the whole text box content.
        OtherInfoTextBox.Text = theinfotext
    End Sub

    ''' <summary>
    ''' Runs a "|"-separated list of "verb:argument" tokens in order, typing into whatever window
    ''' has focus. A choosefromlist token can end the run early so the user picks an item and clicks
    ''' again.
    ''' </summary>
    Private Sub ExecuteCommand(ByVal thecommandstring As String)
        If thecommandstring = "" Then Exit Sub

        Dim commandset() As String = Split(thecommandstring, "|")
        If commandset.Length = 0 Then Exit Sub

        ' Execute commands
        For i = 0 To commandset.Length - 1
            Dim temparr() As String = Split(commandset(i), ":")
            Select Case temparr(0)
                Case "link"
                    ' Open a link
                    OpenExternalLink(commandset(i).Replace("link:", ""))
                Case "presskey"
                    ' Send a key
                    Select Case temparr(1)
                        Case "ENTER"
                            Windows.Forms.SendKeys.SendWait("{ENTER}")
                        Case "TAB"
                            Windows.Forms.SendKeys.SendWait("{TAB}")
                        Case Else
                            ' Other key names are wrapped in SendKeys braces, for example
                            ' "presskey:F5" sends "{F5}".
                            Windows.Forms.SendKeys.SendWait("{" & temparr(1) & "}")
                    End Select
                Case "field"
                    ' Send an info field
                    Windows.Forms.SendKeys.SendWait(GetPassWithoutSpecialChars(FieldTextNoBlank(GetFieldInfo(temparr(1), CommandCenterActiveUser))))
                Case "waitingmessage"
                    ' Show a small message
                    MsgBox(temparr(1), MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Αναμονή")
                Case "selectchoice"
                    ' Expects "name>choice0#choice1#..." and types the choice at the index stored
                    ' for the user. For example "gender>M#F" with Gender 1 types "F".
                    Dim selectingresult() As String = Split(temparr(1), ">")
                    If selectingresult.Count = 2 Then
                        Dim choices() As String = Split(selectingresult(1), "#")
                        Try
                            ' Parse the available fields to populate selections
                            Select Case selectingresult(0)
                                Case "gender"
                                    Windows.Forms.SendKeys.SendWait(choices(CommandCenterActiveUser.Gender))
                                Case "familystatus"
                                    Windows.Forms.SendKeys.SendWait(choices(CommandCenterActiveUser.FamilyStatus))
                                Case "educationtype"
                                    Windows.Forms.SendKeys.SendWait(choices(CommandCenterActiveUser.EducationType))
                                Case "educationtypechild"
                                    ' The child variants use ActiveChildIndex, set by an earlier
                                    ' choosefromlist_child, and type nothing while it is -1.
                                    If ActiveChildIndex > -1 Then Windows.Forms.SendKeys.SendWait(choices(ChildrenInfo(ActiveChildIndex).EducationType))
                                Case "childgender"
                                    If ActiveChildIndex > -1 Then Windows.Forms.SendKeys.SendWait(choices(ChildrenInfo(ActiveChildIndex).Gender))
                            End Select
                        Catch ex As Exception

                        End Try
                    End If
                ' A two-press protocol. On the first press the picker opens, the chosen child
                ' index is stored and the method exits, so later tokens are not run. On the second
                ' press the flag is cleared and the tokens after this one run with the stored
                ' child.
                Case "choosefromlist_child"
                    ' A form for choosing which child we want
                    If Not IsListEntrySelected Then
                        ' Cleared first so that a cancelled picker leaves no earlier child
                        ' selected; the flag is still set, so the next press continues with index
                        ' -1.
                        ActiveChildIndex = -1
                        With SelectFromList
                            .ClearAll()
                            .SelectTabControl.TabPages(0).Enabled = True
                            .SelectTabControl.SelectedIndex = 0
                            FillChildrenListView(CommandCenterActiveUser.AFM, .ChildrenListView)
                            If .ShowDialog = DialogResult.OK Then
                                ' The first column of the list holds the ChildrenInfo index as
                                ' text, converted to Integer here.
                                ActiveChildIndex = .ChildrenListView.SelectedItems(0).Text
                            End If
                        End With
                        IsListEntrySelected = True
                        MsgBox("Πατήστε ξανά το πλήκτρο Βήματος για εισαγωγή των στοιχείων.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Επιτυχής επιλογή")
                        ' Returning ends the loop; the caller makes the form visible again.
                        Exit Sub
                    Else
                        IsListEntrySelected = False
                    End If
                Case "choosefromlist_car"
                    ' A form for choosing which car we want
                    If Not IsListEntrySelected Then
                        ' Same protocol as the child case, using the cars tab (tab 1) and
                        ' ActiveCarIndex.
                        ActiveCarIndex = -1
                        With SelectFromList
                            .ClearAll()
                            .SelectTabControl.TabPages(1).Enabled = True
                            .SelectTabControl.SelectedIndex = 1
                            FillCarsListView(CommandCenterActiveUser.AFM, .CarsListView, False)
                            If .ShowDialog = DialogResult.OK Then
                                ActiveCarIndex = .CarsListView.SelectedItems(0).Text
                            End If
                        End With
                        IsListEntrySelected = True
                        MsgBox("Πατήστε ξανά το πλήκτρο Βήματος για εισαγωγή των στοιχείων.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Επιτυχής επιλογή")
                        Exit Sub
                    Else
                        IsListEntrySelected = False
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Highlights the clicked row, then runs its command only when the step button column (1) was
    ''' clicked.
    ''' </summary>
    Private Sub CommandsDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles CommandsDataGridView.CellContentClick
        ' Execute the command specified in the datagrid
        HighlightStep(e.RowIndex)
        ' The command index comes from the current row's Tag, not from e.RowIndex, because hidden
        ' info rows shift row positions.
        Dim rowindex As Integer = CommandsDataGridView.CurrentRow.Tag
        ' Steps with an empty CommandGo do nothing, except login steps, which need no command
        ' string.
        If ActiveCommandSet(rowindex).CommandGo = "" And Not ActiveCommandSet(rowindex).CommandType = "login" Then Exit Sub
        If e.ColumnIndex = 1 Then
            If ActiveCommandSet(rowindex).CommandType = "login" Then
                CredentialsOptionsToolStripSplitButton.PerformButtonClick()
            Else
                ' The form is hidden while keys are sent so they go to the window underneath
                ' rather than to this panel, and it is shown again afterwards.
                Me.Visible = False
                ExecuteCommand(ActiveCommandSet(rowindex).CommandGo)
                Me.Visible = True
            End If
        End If
    End Sub

    Private Sub EditClientInfoToolStripButton_Click(sender As Object, e As EventArgs) Handles EditClientInfoToolStripButton.Click
        ' UserEdit is the default form instance; an existing handle means it is already open, so a
        ' second dialog is not started.
        If UserEdit.IsHandleCreated Then
            MsgBox("Το παράθυρο επεξεργασίας στοιχείων είναι ήδη ανοιχτό.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Ανοιχτό παράθυρο")
            Exit Sub
        End If
        UserEdit.ReadUserInfo(GetUserIndexsbyAFM(CommandCenterActiveUser.AFM))
        If UserEdit.ShowDialog = DialogResult.OK Then
            ' Re-reads the edited user by AFM. The info list and steps are not refreshed here, so
            ' they update on the next refresh or reload.
            CommandCenterActiveUser = UsersInfo(GetUserIndexsbyAFM(CommandCenterActiveUser.AFM))
        End If
    End Sub

    Private Sub ServiceHelpToolStripButton_Click(sender As Object, e As EventArgs) Handles ServiceHelpToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        OpenExternalLink(ServiceHelpToolStripButton.Tag)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ResetWindowToolStripButton_Click(sender As Object, e As EventArgs) Handles ResetWindowToolStripButton.Click
        SetWindowSize(True)
    End Sub

    Private Sub ReportErrorToolStripButton_Click(sender As Object, e As EventArgs) Handles ReportErrorToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        OpenExternalLink("https://www.taxhelper.example/servicebug/")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CommandsDataGridView_MouseUp(sender As Object, e As MouseEventArgs) Handles CommandsDataGridView.MouseUp
        ' A right-button release anywhere on the step grid closes the panel, and so runs the
        ' FormClosing handler.
        If e.Button = MouseButtons.Right Then Me.Close()
    End Sub

    Private Sub CredentialsToolStrip_MouseEnter(sender As Object, e As EventArgs) Handles CredentialsToolStrip.MouseEnter
        ' Gives this form focus as soon as the pointer enters the credentials strip.
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Opens the user picker on tab 2, makes the chosen user active, adds it to the drop-down if
    ''' needed and reloads the steps.
    ''' </summary>
    Private Sub ChangeUser_SelectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeUser_SelectToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        With SelectFromList
            .ClearAll()
            .Users_TabPage.Enabled = True
            .SelectTabControl.SelectedIndex = 2
            .FillUsers("")

            If .ShowDialog = DialogResult.OK Then
                ' The first column holds the UsersInfo index as text; it is also copied into Index
                ' so the drop-down Tag and the duplicate check match.
                CommandCenterActiveUser = UsersInfo(.UsersListView.SelectedItems(0).Text)
                CommandCenterActiveUser.Index = .UsersListView.SelectedItems(0).Text
                AddToClientList(CommandCenterActiveUser)
                ' The checks are set again by Tag comparison because AddToClientList exits early
                ' for a user already in the list. That way the existing entry still becomes the
                ' only checked one.
                For k = 2 To ChangeClientToolStripDropDownButton.DropDownItems.Count - 1
                    CType(ChangeClientToolStripDropDownButton.DropDownItems(k), ToolStripMenuItem).Checked = (CStr(ChangeClientToolStripDropDownButton.DropDownItems(k).Tag) = CStr(CommandCenterActiveUser.Index))
                Next

                ReloadCommandsToolStripButton.PerformClick()
            End If
        End With

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Compares the index with the Tag of each client entry and shows the "user exists" message
    ''' itself, so callers only act on the result.
    ''' </summary>
    Private Function IsClientAlreadyAdded(ByVal theindex As String) As Boolean
        ' Check if a user has already been added
        With ChangeClientToolStripDropDownButton
            If .DropDownItems.Count < 3 Then Return False

            For i = 2 To .DropDownItems.Count - 1
                If theindex = .DropDownItems(i).Tag Then
                    MsgBox("Ο χρήστης υπάρχει ήδη.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Χρήστης υπάρχει")
                    Return True
                End If
            Next
        End With

        Return False
    End Function

    ''' <summary>
    ''' Returns the HospitalsInfo index for the active user. -1 means no entries. With exactly one
    ''' entry it is returned directly; with more, a picker on tab 3 chooses, and -2 means it was
    ''' cancelled.
    ''' </summary>
    Private Function ActiveHospitalEntry() As Integer
        ' Return the active Hospital index
        Dim activehospitals As (Integer, String) = HospitalEntries(CommandCenterActiveUser.AFM)

        If activehospitals.Item1 = 0 Then
            Return -1
        ElseIf activehospitals.Item1 = 1 Then
            ' Item2 holds the single entry's index as text, converted to Integer for the return
            ' value.
            Return activehospitals.Item2
        Else
            With SelectFromList
                .ClearAll()
                .SelectTabControl.TabPages(3).Enabled = True
                .SelectTabControl.SelectedIndex = 3
                FillHospitalsListView(CommandCenterActiveUser.AFM, .HospitalsListView)
                If .ShowDialog = DialogResult.OK Then
                    Return .HospitalsListView.SelectedItems(0).Text
                Else
                    Return -2
                End If
            End With
        End If
    End Function

    ''' <summary>
    ''' Types the login for the current service type into the focused window: username, TAB,
    ''' password, ENTER. The eTimologio type puts the AFM between username and key. The form is
    ''' hidden for the whole run and shown again on every exit path.
    ''' </summary>
    Private Sub CredentialsOptionsToolStripSplitButton_ButtonClick(sender As Object, e As EventArgs) Handles CredentialsOptionsToolStripSplitButton.ButtonClick
        ' Enter username and password of the user into the login form
        Me.Visible = False
        ' Called before typing, since SendKeys text is typed as keystrokes.
        DisableCapsLock()

        Dim username As String = ""
        Dim theencryptedpass As String = ""
        Select Case CommandsSettings_TypeLoginRequired
            Case "AADE"
                username = DecryptMe(CommandCenterActiveUser.Codes_AADE_Username)
                theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_AADE_Password)
            Case "EFKA"
                username = DecryptMe(CommandCenterActiveUser.Codes_IKA_Username)
                theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_IKA_Password)
            Case "OAED"
                username = DecryptMe(CommandCenterActiveUser.Codes_OAED_Username)
                theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_OAED_Password)
            Case "KEAO"
                ' The KEAO type has two credential sets, chosen by ActiveUserInfoIndex; any value
                ' other than 1 or 2 leaves both strings empty.
                Select Case ActiveUserInfoIndex
                    Case 1
                        username = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Username)
                        theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Password)
                    Case 2
                        username = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Username2)
                        theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Password2)
                End Select
            Case "Dimos"
                username = DecryptMe(CommandCenterActiveUser.Codes_Dimos_Username)
                theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_Dimos_Password)
            Case "Epimelitirio"
                username = DecryptMe(CommandCenterActiveUser.Codes_Epimelitirio_Username)
                theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_Epimelitirio_Password)
            Case "GEMI"
                username = DecryptMe(CommandCenterActiveUser.Codes_GEMI_Username)
                theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_GEMI_Password)
            Case "eTimologio"
                username = DecryptMe(CommandCenterActiveUser.Codes_timologio_Username)
                theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_timologio_Key)
            Case "eTimologio_Filikos"
                username = DecryptMe(CommandCenterActiveUser.Codes_timologio_FilikosUsername)
                theencryptedpass = DecryptMe(CommandCenterActiveUser.Codes_timologio_FilikosPassword)
            Case "Hospital"
                ' Open Form to choose Hospital entry
                Dim activehospitalindex As Integer = ActiveHospitalEntry()

                ' An index above -1 is a real entry. -1 shows the no-credentials message, and -2
                ' (cancelled picker) returns silently; both paths restore visibility first.
                If activehospitalindex > -1 Then
                    username = DecryptMe(HospitalsInfo(activehospitalindex).Username)
                    theencryptedpass = DecryptMe(HospitalsInfo(activehospitalindex).Password)
                ElseIf activehospitalindex > -2 Then
                    MsgBox("Δεν υπάρχουν στοιχεία πρόσβασης για αυτόν τον χρήστη.", MsgBoxStyle.Critical, "Λανθασμένα στοιχεία")
                    Me.Visible = True
                    Exit Sub
                Else
                    Me.Visible = True
                    Exit Sub
                End If
        End Select

        ' Both values go through GetPassWithoutSpecialChars before SendKeys types them.
        username = GetPassWithoutSpecialChars(username)
        theencryptedpass = GetPassWithoutSpecialChars(theencryptedpass)

        ' For a login type with no matching case the strings stay empty, so only the TAB and ENTER
        ' keys are sent.
        If Not CommandsSettings_TypeLoginRequired = "eTimologio" Then
            Windows.Forms.SendKeys.SendWait(username)
            Windows.Forms.SendKeys.SendWait("{TAB}")
            Windows.Forms.SendKeys.SendWait(theencryptedpass)
            Windows.Forms.SendKeys.SendWait("{ENTER}")
        Else
            Windows.Forms.SendKeys.SendWait(username)
            Windows.Forms.SendKeys.SendWait("{TAB}")
            ' The AFM is typed as stored, without the special-character step used for the other
            ' two values.
            Windows.Forms.SendKeys.SendWait(CommandCenterActiveUser.AFM)
            Windows.Forms.SendKeys.SendWait("{TAB}")
            Windows.Forms.SendKeys.SendWait(theencryptedpass)
            Windows.Forms.SendKeys.SendWait("{ENTER}")
        End If

        ' Drops this method's references to the decrypted values once they have been typed.
        username = Nothing
        theencryptedpass = Nothing

        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Same lookup as the full login button, but types only the username followed by TAB.
    ''' </summary>
    Private Sub CredentialsOptions_EnterUsernameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CredentialsOptions_EnterUsernameToolStripMenuItem.Click
        ' Enter only the username
        Me.Visible = False

        Dim username As String = ""
        Select Case CommandsSettings_TypeLoginRequired
            Case "AADE"
                username = DecryptMe(CommandCenterActiveUser.Codes_AADE_Username)
            Case "EFKA"
                username = DecryptMe(CommandCenterActiveUser.Codes_IKA_Username)
            Case "OAED"
                username = DecryptMe(CommandCenterActiveUser.Codes_OAED_Username)
            Case "KEAO"
                Select Case ActiveUserInfoIndex
                    Case 1
                        username = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Username)
                    Case 2
                        username = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Username2)
                End Select
            Case "Dimos"
                username = DecryptMe(CommandCenterActiveUser.Codes_Dimos_Username)
            Case "Epimelitirio"
                username = DecryptMe(CommandCenterActiveUser.Codes_Epimelitirio_Username)
            Case "GEMI"
                username = DecryptMe(CommandCenterActiveUser.Codes_GEMI_Username)
            Case "eTimologio"
                username = DecryptMe(CommandCenterActiveUser.Codes_timologio_Username)
            Case "eTimologio_Filikos"
                username = DecryptMe(CommandCenterActiveUser.Codes_timologio_FilikosUsername)
            Case "Hospital"
                ' Open Form to choose Hospital entry
                Dim activehospitalindex As Integer = ActiveHospitalEntry()

                If activehospitalindex > -1 Then
                    username = DecryptMe(HospitalsInfo(activehospitalindex).Username)
                ElseIf activehospitalindex > -2 Then
                    MsgBox("Δεν υπάρχουν στοιχεία πρόσβασης για αυτόν τον χρήστη.", MsgBoxStyle.Critical, "Λανθασμένα στοιχεία")
                    Me.Visible = True
                    Exit Sub
                Else
                    Me.Visible = True
                    Exit Sub
                End If
        End Select

        username = GetPassWithoutSpecialChars(username)

        ' For the eTimologio type this types nothing, though the username is still decrypted.
        If Not CommandsSettings_TypeLoginRequired = "eTimologio" Then
            Windows.Forms.SendKeys.SendWait(username)
            Windows.Forms.SendKeys.SendWait("{TAB}")
        End If

        username = Nothing

        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Same lookup as the login button, but puts the decrypted username on the clipboard instead of
    ''' typing it.
    ''' </summary>
    Private Sub CredentialsOptions_CopyUsernameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CredentialsOptions_CopyUsernameToolStripMenuItem.Click
        ' Copy username to the clipboard
        Dim username As String = ""
        Select Case CommandsSettings_TypeLoginRequired
            Case "AADE"
                username = DecryptMe(CommandCenterActiveUser.Codes_AADE_Username)
            Case "EFKA"
                username = DecryptMe(CommandCenterActiveUser.Codes_IKA_Username)
            Case "OAED"
                username = DecryptMe(CommandCenterActiveUser.Codes_OAED_Username)
            Case "KEAO"
                Select Case ActiveUserInfoIndex
                    Case 1
                        username = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Username)
                    Case 2
                        username = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Username2)
                End Select
            Case "Dimos"
                username = DecryptMe(CommandCenterActiveUser.Codes_Dimos_Username)
            Case "Epimelitirio"
                username = DecryptMe(CommandCenterActiveUser.Codes_Epimelitirio_Username)
            Case "GEMI"
                username = DecryptMe(CommandCenterActiveUser.Codes_GEMI_Username)
            Case "eTimologio"
                username = DecryptMe(CommandCenterActiveUser.Codes_timologio_Username)
            Case "eTimologio_Filikos"
                username = DecryptMe(CommandCenterActiveUser.Codes_timologio_FilikosUsername)
            Case "Hospital"
                ' Open Form to choose Hospital entry
                Dim activehospitalindex As Integer = ActiveHospitalEntry()

                If activehospitalindex > -1 Then
                    username = DecryptMe(HospitalsInfo(activehospitalindex).Username)
                ElseIf activehospitalindex > -2 Then
                    MsgBox("Δεν υπάρχουν στοιχεία πρόσβασης για αυτόν τον χρήστη.", MsgBoxStyle.Critical, "Λανθασμένα στοιχεία")
                    Me.Visible = True
                    Exit Sub
                Else
                    Me.Visible = True
                    Exit Sub
                End If
        End Select

        Try
            ' An empty username makes the clipboard call throw, which lands in the failure message
            ' below.
            My.Computer.Clipboard.SetText(username)
            MsgBox("Όνομα χρήστη αντιγράφηκε.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Επιτυχής αντιγραφή")
        Catch ex As Exception
            MsgBox("Αποτυχία αντιγραφής." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Αποτυχία")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the decrypted password or key for the current login type on the clipboard; the lookup
    ''' mirrors the full login button.
    ''' </summary>
    Private Sub CredentialsOptions_CopyPasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CredentialsOptions_CopyPasswordToolStripMenuItem.Click
        ' Copy password to the clipboard
        Dim thepassword As String = ""
        Select Case CommandsSettings_TypeLoginRequired
            Case "AADE"
                thepassword = DecryptMe(CommandCenterActiveUser.Codes_AADE_Password)
            Case "EFKA"
                thepassword = DecryptMe(CommandCenterActiveUser.Codes_IKA_Password)
            Case "OAED"
                thepassword = DecryptMe(CommandCenterActiveUser.Codes_OAED_Password)
            Case "KEAO"
                Select Case ActiveUserInfoIndex
                    Case 1
                        thepassword = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Password)
                    Case 2
                        thepassword = DecryptMe(CommandCenterActiveUser.Codes_KEAO_Password2)
                End Select
            Case "Dimos"
                thepassword = DecryptMe(CommandCenterActiveUser.Codes_Dimos_Password)
            Case "Epimelitirio"
                thepassword = DecryptMe(CommandCenterActiveUser.Codes_Epimelitirio_Password)
            Case "GEMI"
                thepassword = DecryptMe(CommandCenterActiveUser.Codes_GEMI_Password)
            Case "eTimologio"
                thepassword = DecryptMe(CommandCenterActiveUser.Codes_timologio_Key)
            Case "eTimologio_Filikos"
                thepassword = DecryptMe(CommandCenterActiveUser.Codes_timologio_FilikosPassword)
            Case "Hospital"
                ' Open Form to choose Hospital entry
                Dim activehospitalindex As Integer = ActiveHospitalEntry()

                If activehospitalindex > -1 Then
                    thepassword = DecryptMe(HospitalsInfo(activehospitalindex).Password)
                ElseIf activehospitalindex > -2 Then
                    MsgBox("Δεν υπάρχουν στοιχεία πρόσβασης για αυτόν τον χρήστη.", MsgBoxStyle.Critical, "Λανθασμένα στοιχεία")
                    Me.Visible = True
                    Exit Sub
                Else
                    Me.Visible = True
                    Exit Sub
                End If
        End Select

        Try
            My.Computer.Clipboard.SetText(thepassword)
            MsgBox("Κωδικός πρόσβασης αντιγράφηκε.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Επιτυχής αντιγραφή")
        Catch ex As Exception
            MsgBox("Αποτυχία αντιγραφής." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Αποτυχία")
        End Try
    End Sub

    Private Sub InfoListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles InfoListView.SelectedIndexChanged

    End Sub

    Private Sub InfoListView_DoubleClick(sender As Object, e As EventArgs) Handles InfoListView.DoubleClick
        With InfoListView
            ' Only item 0, the user name added by RefreshInfoList, opens the user picker;
            ' double-clicking the service item does nothing.
            If .Items(0).Selected = True Then ChangeUser_SelectToolStripMenuItem.PerformClick()
        End With
    End Sub

    Private Sub ShowOnlyCommandsToolStripButton_Click(sender As Object, e As EventArgs) Handles ShowOnlyCommandsToolStripButton.Click
        ' The grid is refilled from the button's current Checked state, and that state is then
        ' saved as the setting.
        FillCommandsDatagridList()
        CommandsSettings_ShowOnlyCommands = ShowOnlyCommandsToolStripButton.Checked
        ExportSettings()
    End Sub

    Private Sub ChangeClientToolStripDropDownButton_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ChangeClientToolStripDropDownButton.DropDownItemClicked
        ' Change active client
        Dim theselected As ToolStripMenuItem = e.ClickedItem
        Dim theselectedindex As Integer = ChangeClientToolStripDropDownButton.DropDownItems.IndexOf(theselected)

        ' Positions 0 and 1 are not client entries, so clicks on them are ignored here.
        If theselectedindex < 2 Then Exit Sub

        If Not theselected.Tag = "" Then
            ClearUserListChecked()
            theselected.Checked = True
            ' The Tag is the user's UsersInfo index, set by AddToClientList or taken from the
            ' picker's list.
            CommandCenterActiveUser = UsersInfo(theselected.Tag)

            RefreshInfoList()
            ' Reloads the steps and the info tab so field values and credentials come from the
            ' newly chosen user.
            ReloadCommandsToolStripButton.PerformClick()
        End If
    End Sub

    Private Sub ReloadWebpageToolStripButton_Click(sender As Object, e As EventArgs) Handles ReloadWebpageToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        OpenExternalLink(GetServiceURL(ActiveService))
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ReloadCommandsToolStripButton_Click(sender As Object, e As EventArgs) Handles ReloadCommandsToolStripButton.Click
        ' The order matters: the set is imported first, and the show-only state is restored before
        ' FillCommandsDatagridList because the fill reads that button's Checked state.
        ImportCommandsSet(ActiveService)
        ClearAll()
        ShowOnlyCommandsToolStripButton.Checked = CommandsSettings_ShowOnlyCommands
        FillCommandsDatagridList()
        CheckServiceHelp()
        SetWindowSize(False)
        RefreshInfoList()
        ' Loads the instructions file from the program's directory into the help tab on every
        ' reload.
        HelpRichTextBox.LoadFile(RealDirectoryPath() & "cmd_instructions.rtf", RichTextBoxStreamType.RichText)
    End Sub

    Private Sub ChangeClientToolStripDropDownButton_Click(sender As Object, e As EventArgs) Handles ChangeClientToolStripDropDownButton.Click

    End Sub
End Class
