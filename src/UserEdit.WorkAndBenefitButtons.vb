' Event handlers for the work, car, benefit and disability parts of the user edit form. Each
' handler does one of four things: it clears a group of fields, opens a public web page in Chrome,
' opens a named web service through MainWindow, or calls one of the SeleniumOps_ retrieval
' routines. Longer retrievals are wrapped in the shared Wait window and set HasChanges afterwards
' so the form treats the record as edited. OK.Tag holds the index of the edited record in
' UsersInfo, and -1 means no stored record. The service buttons copy that record into
' ActiveUserInfo before asking MainWindow to pass the taxisnet check and start the service.
Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    Private Sub UserEpagelmaGEMIURLButton_Click(
        sender As Object,
        e As EventArgs) _
        Handles UserEpagelmaGEMIURLButton.Click

        ' The number must be non-empty and numeric. For example "123" goes on to open the pages,
        ' while "" or "12a" only shows the error box at the end.
        If UserEpagelmaGEMINumberTextBox.Text <> "" And IsNumeric(UserEpagelmaGEMINumberTextBox.Text) Then

            Dim AReferringURL1 As String = "https://publicity.businessportal.gr/"
            ' The company page is the portal base with "company/" and the typed number appended,
            ' so 123 gives a path ending in company/123.
            Dim AReferringURL2 As String = "https://publicity.businessportal.gr/company/" & UserEpagelmaGEMINumberTextBox.Text

            ' Έλεγχος εάν ο Chrome browser είναι εγκατεστημένος
            If Not MyTaxFriendModule.IsChromeInstalled Then
                ' Without Chrome the handler can't open two tabs in order. It opens only the main
                ' portal page with the default link handler and puts the company link on the
                ' clipboard for the user to paste.
                MsgBox("Για το άνοιγμα της σελίδας χρησιμοποιείται ο Chrome browser, ο οποίος δεν βρέθηκε στο σύστημά σας. Θα ανοίξει η κεντρική σελίδα δημοσιότητας του ΓΕΜΗ και θα αντιγραφεί στο πρόχειρο ο σύνδεσμος της σελίδας της επιχείρησης ώστε να την εισάγετε χειροκίνητα.", vbInformation, "Φόρτωση από τον χρήστη")
                MyTaxFriendModule.OpenExternalLink(AReferringURL1)
                Clipboard.SetText(AReferringURL2)
            Else
                ' Chrome counts as running if any process is named "chrome". In that case the
                ' first page is sent as a new tab instead of starting a fresh window.
                Dim isChromeRunning As Boolean = System.Diagnostics.Process.GetProcessesByName("chrome").Length > 0

                If isChromeRunning Then
                    ' Αν ο Chrome είναι ήδη ανοικτός, άνοιξε τον πρώτο σύνδεσμο σε νέο tab
                    Process.Start("chrome.exe", "--new-tab " & AReferringURL1)
                Else
                    ' Αν ο Chrome είναι κλειστός, άνοιξε τον Chrome με τον πρώτο σύνδεσμο ως κύριο παράθυρο
                    Process.Start("chrome.exe", AReferringURL1)
                End If
                ' The two-second pause blocks the UI thread. It gives Chrome time to open the main
                ' portal page before the company page is requested as a second tab.
                Threading.Thread.Sleep(2000)
                Process.Start("chrome.exe", "--new-tab " & AReferringURL2)
            End If

        Else
            MsgBox("Για την φόρτωση της σελίδας είναι απαραίτητος ο αριθμός ΓΕΜΗ της επιχείρησης.", vbCritical, "Λανθασμένος αριθμός ΓΕΜΗ")

        End If

    End Sub

    Private Sub UserWorkSelf_GEMIGetInfoToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserWorkSelf_GEMIGetInfoToolStripButton.Click

        SeleniumOps_GetGEMIInfo()
        ' The retrieval can leave the browser in front, so the form is brought back to the
        ' foreground and given focus.
        Me.Activate()
        Me.Focus()

    End Sub

    Private Sub CarsOptionsContextMenuStrip_Opening(
            sender As Object,
            e As System.ComponentModel.CancelEventArgs) _
            Handles CarsOptionsContextMenuStrip.Opening

        ' With no car selected the menu is cancelled. The spouse item's enabled state is still
        ' updated below.
        If UserCarsInfoListView.SelectedItems.Count = 0 Then e.Cancel = True

        ' Marking a car as the spouse's needs a spouse tax number, so the item is disabled while
        ' that field is empty.
        If UserAFMSizigouTextBox.Text = "" Then
            CarOptions_IsSoulmateToolStripMenuItem.Enabled = False
        Else
            CarOptions_IsSoulmateToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub CarOptions_IsSoulmateToolStripMenuItem_Click(
            sender As Object,
            e As EventArgs) _
            Handles CarOptions_IsSoulmateToolStripMenuItem.Click

        ' The menu item reuses the toolbar button's handler, so the confirmation and the list
        ' update live in one place.
        UserCarInfo_SendToSoulmateToolStripButton.PerformClick()

    End Sub

    Private Sub BossClearToolStripButton_Click(
           sender As Object,
           e As EventArgs) _
           Handles BossClearToolStripButton.Click

        UserEmployeeBossAMETextBox.Text = ""
        UserEmployeeBossNameTextBox.Text = ""
        UserEmployeeBossAFMTextBox.Text = ""
        UserEmployeeBossAMKATextBox.Text = ""
        ' The start date is cleared through its own clear button, so it gets the same reset value
        ' as that button uses.
        Clear_UserEmployeeBossStartDateButton.PerformClick()

    End Sub

    Private Sub UserCarInfo_SendToSoulmateToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserCarInfo_SendToSoulmateToolStripButton.Click

        If UserCarsInfoListView.SelectedItems.Count = 0 Then Exit Sub

        Dim AResult As MsgBoxResult = MsgBox("Θέλετε να χαρακτηρίσετε το επιλεγμένο όχημα ως ιδιοκτησία του/της συζύγου;", vbQuestion + vbYesNo, "Επιβεβαίωση")

        If AResult = vbNo Then Exit Sub

        ' The first selected row's text is converted with CInt and used as the key into CarsInfo.
        ' A non-numeric row text would make CInt throw.
        Dim ACarInfo As DataCars = CarsInfo.Item(CInt(UserCarsInfoListView.SelectedItems(0).Text))
        ACarInfo.AFMOwner = UserAFMSizigouTextBox.Text

        ' The list view is rebuilt for the user's tax number so the changed owner shows up.
        MyTaxFriendModule.FillCarsListView(UserAFMTextBox.Text, UserCarsInfoListView, True)

    End Sub

    Private Sub BossGetFromErganiToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles BossGetFromErganiToolStripButton.Click

        ' Wait is told which form called it before it is shown. It is closed after the retrieval,
        ' and HasChanges is set whatever the retrieval found.
        Wait.CallerForm = Me
        Wait.DisplayWait("getinfo", False)
        SeleniumOps_GetBossInfo()
        HasChanges = True
        Wait.CloseWait()

    End Sub

    Private Sub UserEmployeeBosStartDateDateTimePicker_ValueChanged(
            sender As Object,
            e As EventArgs) _
            Handles UserEmployeeBossStartDateDateTimePicker.ValueChanged

        ' RestoreDateFormat runs on both ValueChanged and GotFocus, so the picker's format is
        ' restored whether the user changes the value or only enters the control.
        MyTaxFriendModule.RestoreDateFormat(UserEmployeeBossStartDateDateTimePicker)

    End Sub

    Private Sub UserEmployeeBosStartDateDateTimePicker_GotFocus(
            sender As Object,
            e As EventArgs) _
            Handles UserEmployeeBossStartDateDateTimePicker.GotFocus

        MyTaxFriendModule.RestoreDateFormat(UserEmployeeBossStartDateDateTimePicker)

    End Sub

    Private Sub UserEpidomaKEAGotoOPEKAToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserEpidomaKEAGotoOPEKAToolStripButton.Click

        ' Only a stored record (index above -1) can open a service. The shared ActiveUserInfo is
        ' pointed at that record before the MainWindow calls.
        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(CInt(OK.Tag))
            ' If the taxisnet check in MainWindow fails, nothing is opened.
            If Not MainWindow.ServicesControlCenterPass("taxisnet") Then Exit Sub
            MainWindow.StartWebServicebyTag("OPEKA_KEA")
        End If

    End Sub

    Private Sub UserEpidomaKOTGotoOPEKAToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserEpidomaKOTGotoOPEKAToolStripButton.Click

        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(CInt(OK.Tag))
            If Not MainWindow.ServicesControlCenterPass("taxisnet") Then Exit Sub
            MainWindow.StartWebServicebyTag("OPEKA_KOT")
        End If

    End Sub

    Private Sub UserEpidomaStegasiGotoOPEKAToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserEpidomaStegasiGotoOPEKAToolStripButton.Click

        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(CInt(OK.Tag))
            If Not MainWindow.ServicesControlCenterPass("taxisnet") Then Exit Sub
            MainWindow.StartWebServicebyTag("OPEKA_Stegasi")
        End If

    End Sub

    Private Sub UserDisability_GotoServiceToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserDisability_GotoServiceToolStripButton.Click

        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(CInt(OK.Tag))
            If Not MainWindow.ServicesControlCenterPass("taxisnet") Then Exit Sub
            MainWindow.StartWebServicebyTag("GovGR_KartaAnapirias")
        End If

    End Sub

    Private Sub GetEMEPInfoToolStripButton_Click(
           sender As Object,
           e As EventArgs) _
           Handles GetEMEPInfoToolStripButton.Click

        ' Both Taxisnet fields are required. If either is empty the user is told to fill them on
        ' the credentials tab and nothing is fetched.
        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Για τη διαδικασία αυτή χρειάζονται τα στοιχεία ταυτοποίησης στο Taxisnet (Όνομα Χρήστη και Κωδικός Πρόσβασης). Παρακαλώ συμπληρώστε τα πεδία αυτά στην καρτέλα ''Κωδικοί'' και ξαναπροσπαθήστε.",
                   vbOKOnly + vbCritical,
                   "Ελλιπή στοιχεία")
            Exit Sub
        End If

        Dim ANoChanges As Boolean = False

        ' The emep fields of the comparison form are cleared, and the current values are loaded as
        ' the old column. The fetched values can then be compared against them.
        UserEdit_Fields.ClearlAll("emep")

        FillOldFieldsToUserEditFieldsListview()

        Wait.CallerForm = Me

        Wait.DisplayWait("getinfo", False)

        ' SeleniumOps_EMEPInfo reports success as a Boolean. Wait is closed before the modal
        ' comparison dialog opens so the two windows don't overlap.
        If SeleniumOps_EMEPInfo() Then
            Wait.CloseWait()
            UserEdit_Fields.ColorizeListview()
            UserEdit_Fields.CheckDiffItems()
            ' New values are copied back only when the user confirms with OK, and the form then
            ' returns to its first tab. HasChanges is set after any successful fetch, even if the
            ' dialog was cancelled.
            If UserEdit_Fields.ShowDialog = Windows.Forms.DialogResult.OK Then
                FillNewFieldsFromUserEditFieldsListview()
                UserEditTabControl.SelectedIndex = 0
            End If
            HasChanges = True
        Else
            Wait.CloseWait()
        End If

    End Sub

    Private Sub GetAMKAButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles GetAMKAButton.Click

        SeleniumOps_ExwAMKA()
        ' HasChanges is set unconditionally after the retrieval routine returns.
        HasChanges = True

    End Sub

    Private Sub Clear_UserEmployeeBossStartDateButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles Clear_UserEmployeeBossStartDateButton.Click

        ' Both date clear buttons pass the same date, 1 January 1900, to FillDateValueOrBlank.
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEmployeeBossStartDateDateTimePicker)

    End Sub

    Private Sub ClearIDExpirationDateButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles ClearIDExpirationDateButton.Click

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaLiksisDateTimePicker)

    End Sub

    Private Sub Clear_UserEpidomaThermansiToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles Clear_UserEpidomaThermansiToolStripButton.Click

        UserEpidomaThermansiPeriodTextBox.Text = ""
        UserEpidomaThermansiAitisiNoTextBox.Text = ""
        UserEpidomaThermansiFuelTypeComboBox.Text = ""
        ' The combo box gets both an empty text and SelectedIndex -1, so neither typed text nor a
        ' selected fuel type remains.
        UserEpidomaThermansiFuelTypeComboBox.SelectedIndex = -1
        UserEpidomaThermansiStateTextBox.Text = ""
        UserEpidomaThermansiDateTextBox.Text = ""
        UserEpidomaThermansiResultTextBox.Text = ""
        UserEpidomaThermansiInfoDateToolStripLabel.Text = ""

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to the GotoAADE button and opens the
    ''' Taxisnet_MyThermansi service.
    ''' </summary>
    Private Sub UserEpidomaThermansiGotoOPEKAToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserEpidomaThermansiGotoAADEToolStripButton.Click

        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(CInt(OK.Tag))
            If Not MainWindow.ServicesControlCenterPass("taxisnet") Then Exit Sub
            MainWindow.StartWebServicebyTag("Taxisnet_MyThermansi")
        End If

    End Sub

    Private Sub UserEpidomaThermansiGetAADEToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserEpidomaThermansiGetAADEToolStripButton.Click

        SeleniumOps_AADEGetHeatApplication()

    End Sub

    Private Sub UserEpidomaThermansiGoToHeatInvoivesToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserEpidomaThermansiGoToHeatInvoivesToolStripButton.Click

        ' The wait cursor covers clearing, showing and filling the heat invoices form, and is
        ' reset at the end.
        Cursor = Cursors.WaitCursor
        With HeatInvoices
            .ClearAll()
            .Show()
            ' Unlike the other handlers, this one compares OK.Tag with the string "-1". The search
            ' box is pre-filled with the user's full name only for a stored record.
            If OK.Tag <> "-1" Then
                .HeatInvoices_SearchNameToolStripComboBox.Text = UsersInfo.Item(CInt(OK.Tag)).FullName
            End If
            ' The list is filled after the search text has been set.
            .FillHeatInvoicesListView()
        End With
        Cursor = Cursors.Default

    End Sub

    Private Sub Clear_UserEpidomaA21ToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles Clear_UserEpidomaA21ToolStripButton.Click

        UserEpidomaA21AitisiNoTextBox.Text = ""
        UserEpidomaA21DateTextBox.Text = ""
        ' NumericUpDown.Value is Decimal, which is why the literal 0D is used.
        UserEpidomaA21MoneyCalculationNumericUpDown.Value = 0D
        UserEpidomaA21MoneyGotAlreadyNumericUpDown.Value = 0D
        UserEpidomaA21PaymentCalculationDateTextBox.Text = ""
        UserEpidomaA21StateTextBox.Text = ""
        UserEpidomaA21InfoDateToolStripLabel.Text = ""

    End Sub

    Private Sub UserEpidomaA21GotoOPEKAToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserEpidomaA21GotoOPEKAToolStripButton.Click

        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(CInt(OK.Tag))
            If Not MainWindow.ServicesControlCenterPass("taxisnet") Then Exit Sub
            MainWindow.StartWebServicebyTag("OPEKA_A21")
        End If

    End Sub

    Private Sub UserEpidomaA21GetOPEKAToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserEpidomaA21GetOPEKAToolStripButton.Click

        ' The OPEKA retrieval routine handles its own display and results; this handler only
        ' starts it.
        SeleniumOps_OPEKA_A21()

    End Sub

    Private Sub UserHmerominiaLiksisDateTimePicker_ValueChanged(
             sender As Object,
             e As EventArgs) _
             Handles UserHmerominiaLiksisDateTimePicker.ValueChanged

        MyTaxFriendModule.RestoreDateFormat(UserHmerominiaLiksisDateTimePicker)

    End Sub

    Private Sub UserHmerominiaLiksisDateTimePicker_GotFocus(
             sender As Object,
             e As EventArgs) _
             Handles UserHmerominiaLiksisDateTimePicker.GotFocus

        MyTaxFriendModule.RestoreDateFormat(UserHmerominiaLiksisDateTimePicker)

    End Sub

    Private Async Sub UserDisability_GetKEPAToolStripButton_Click(
            sender As Object,
            e As EventArgs) _
            Handles UserDisability_GetKEPAToolStripButton.Click

        ' CancelAll is reset before the run, so a cancel left over from an earlier operation
        ' doesn't stop this one.
        CancelAll = False

        Wait.CallerForm = Me
        ' This is the only retrieval here that passes True as the second DisplayWait argument.
        Wait.DisplayWait("getinfo", True)

        ' The retrieval runs on a thread-pool thread so the form stays responsive. Await then
        ' resumes on the UI thread, so HasChanges and CloseWait run there after the work finishes.
        Await Task.Run(Sub() SeleniumOps_GovGRDisabilityInfo())

        HasChanges = True
        Wait.CloseWait()

    End Sub

End Class
