' Looks up a person's unemployment registration on the Greek public employment service's site and
' copies it into the active user's record. It also handles the main window's user search box, a
' hidden admin menu, and a few small menu actions. The lookup launches Chrome with remote
' debugging on port 9222 and attaches a Selenium ChromeDriver to it. It then logs in through
' Taxisnet, submits the AMKA, and reads the registry number, the renewal period and the active
' card row. Every failing stage quits the driver and kills the launched Chrome process before it
' returns.
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Threading
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports System.Runtime.InteropServices
Imports OpenQA.Selenium.Support.UI
Imports ClosedXML.Excel

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    Public Sub SeleniumOps_DYPAStoixeiaAnergias()
        ' Only emptiness is checked here; the stored username is decrypted later, just before it
        ' is typed into the login form.
        If ActiveUserInfo.Codes_AADE_Username = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        If ActiveUserInfo.AMKA = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η συμπλήρωση ΑΜΚΑ στην καρτέλα στοιχείων.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        If Not IsChromeInstalled() Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η ύπαρξη του Chrome browser στον υπολογιστή. Δεν βρέθηκε εγκατάσταση της εφαρμογής. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Απαιτείται εγκατάσταση Chrome")
            Exit Sub
        End If
        ' Answering No returns before any browser process is started, so there is nothing to clean
        ' up.
        If MsgBox("Απαραίτητη σημείωση: Αν σας ζητηθεί η επιλογή πιστοποιητικού ασφαλείας στην σελίδα διαπιστευτηρίων taxisnet, πατήστε ESC ώστε να προχωρήσει η διαδικασία. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub

        Dim psi As New ProcessStartInfo()
        psi.FileName = "chrome.exe"
        ' Chrome is started as a separate process with a persistent profile folder under the
        ' application directory. The driver attaches to it through the same port set in
        ' DebuggerAddress below. psi is kept so that the identical browser can be relaunched after
        ' a driver download.
        psi.Arguments = "--remote-debugging-port=9222 --user-data-dir=""" & RealDirectoryPath() & "chrome\mtf_profile"""
        psi.UseShellExecute = True
        Dim ChromeApp As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi)

        Dim chromeOptions = New ChromeOptions()
        chromeOptions.AddArgument("--start-maximized")
        chromeOptions.AddUserProfilePreference("credentials_enable_service", False)
        chromeOptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        chromeOptions.AddUserProfilePreference("autofill.profile_enabled", False)
        chromeOptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        chromeOptions.AddArgument("--disable-notifications")
        chromeOptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        chromeOptions.DebuggerAddress = "127.0.0.1:9222"

        Dim driver As IWebDriver
        ' The driver is tried in three steps: the default driver lookup, then the executable at
        ' ChromeDriverNewEXEPath, then a fresh download. Before the download, Chrome is killed and
        ' a wait form is shown.
        Try
            driver = New ChromeDriver(chromeOptions)
        Catch ex As Exception
            Try
                driver = New ChromeDriver(ChromeDriverNewEXEPath, chromeOptions)
            Catch ex2 As Exception
                ChromeApp.Kill()
                Wait.CallerForm = Me
                Wait.DisplayWait("wait", False)
                Try
                    ' When DownloadLatestChromeDriver returns False, the method exits without a
                    ' message, and the browser has already been killed.
                    If DownloadLatestChromeDriver() Then
                        Wait.CloseWait()
                        ChromeApp = System.Diagnostics.Process.Start(psi)
                        driver = New ChromeDriver(ChromeDriverNewEXEPath, chromeOptions)
                    Else
                        Wait.CloseWait()
                        Exit Sub
                    End If
                Catch ex3 As Exception
                    Wait.CloseWait()
                    MsgBox("Πρόβλημα κατά την εκτέλεση του οδηγού.", MsgBoxStyle.Critical, "Λάθος")
                    Exit Sub
                End Try
            End Try
        End Try

        Dim jsExecutor As IJavaScriptExecutor = CType(driver, IJavaScriptExecutor)
        ' This one 10-second wait is shared by every Until call below. Until keeps polling while
        ' the lambda finds no element or returns Nothing, and a timeout throws into the
        ' surrounding Catch.
        Dim driverWait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))

        Me.Cursor = Cursors.WaitCursor
        ' This runs before any SendKeys call that types the credentials or the AMKA.
        DisableCapsLock()

        Try
            driver.Navigate().GoToUrl("https://eservices.oaed.gr/pls/apex/f?p=110:LOGIN_DESKTOP:110100767595496")
            ' The login links are clicked only after document.readyState reports complete. The
            ' fixed pauses after each click use CommandsSettings_SeleniumWaitTime as milliseconds.
            driverWait.Until(Function(d) CType(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")

            driver.FindElement(By.XPath("//a[text()='Σύνδεση στο Σύστημα μέσω πιστοποίησης από την ΑΑΔΕ']")).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            driver.FindElement(By.LinkText("Είσοδος στη ΑΑΔΕ")).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            ChromeApp.Kill()
            MsgBox("Πρόβλημα κατά την εκκίνηση. Η διαδικασία θα σταματήσει.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Try
            Dim user_field As IWebElement = driverWait.Until(Function(d) CType(d.FindElement(By.Id("j_username")), IWebElement))
            user_field.Clear()
            ' The username passes through GetPassWithoutSpecialChars and is typed key by key. The
            ' password is decrypted as-is and written straight into the field's value by script,
            ' so its characters are never sent as keystrokes.
            user_field.SendKeys(GetPassWithoutSpecialChars(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
            Dim pass_field As IWebElement = driverWait.Until(Function(d) CType(d.FindElement(By.Id("j_password")), IWebElement))
            pass_field.Clear()
            jsExecutor.ExecuteScript("arguments[0].value = arguments[1];", pass_field, DecryptMe(ActiveUserInfo.Codes_AADE_Password))
            Dim login_button As IWebElement = driverWait.Until(Function(d) CType(d.FindElement(By.Id("btn-login-submit")), IWebElement))
            login_button.Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            ' Returning Nothing while btn-submit is disabled makes Until keep waiting, so the
            ' click happens only once the button is enabled or 10 seconds have passed.
            Dim accept_button As IWebElement = driverWait.Until(Function(d)
                                                                     Dim submitButton As IWebElement = d.FindElement(By.Id("btn-submit"))
                                                                     If submitButton.Enabled Then Return submitButton Else Return Nothing
                                                                 End Function)
            accept_button.Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            ChromeApp.Kill()
            MsgBox("Πρόβλημα στη σελίδα εισαγωγής κωδικών πρόσβασης. Η διαδικασία θα σταματήσει.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Try
            Dim AMKAFields As IWebElement = driverWait.Until(Function(d) CType(d.FindElement(By.Id("ctl00_MainContent2_AMKA")), IWebElement))
            AMKAFields.Clear()
            AMKAFields.SendKeys(ActiveUserInfo.AMKA)
            Dim NotRobotBox As IWebElement = driverWait.Until(Function(d) CType(d.FindElement(By.Id("ctl00_MainContent2_checkbox")), IWebElement))
            ' The checkbox is clicked only when it is not already ticked, because a second click
            ' would untick it.
            If Not NotRobotBox.Selected Then NotRobotBox.Click()
            Dim AMKASubmit As IWebElement = driverWait.Until(Function(d) CType(d.FindElement(By.Id("ctl00_MainContent2_SubmitAMKA")), IWebElement))
            AMKASubmit.Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            ChromeApp.Kill()
            MsgBox("Πρόβλημα στη σελίδα εισαγωγής ΑΜΚΑ. Η διαδικασία θα σταματήσει.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Dim message As String = ""
        Dim OAEDNumberS As String = ""
        Dim DateNextRenewal As String = ""

        Try
            ' Both values below are found by the text of a label cell, and the value is read from
            ' the next sibling cell. A lookup failure is swallowed and leaves OAEDNumberS empty,
            ' which leads to the "not registered" exit.
            Dim OAEDNumberS_O = driverWait.Until(Function(d) CType(d.FindElement(By.XPath("//td[text()='ΑΡΙΘΜΟΣ ΜΗΤΡΩΟΥ ΔΥΠΑ']/following-sibling::td")), IWebElement))
            OAEDNumberS = OAEDNumberS_O.Text
        Catch ex As Exception
        End Try

        If OAEDNumberS = "" Then
            Me.Cursor = Cursors.Default
            driver.Quit()
            ChromeApp.Kill()
            MsgBox("Δεν βρέθηκε αριθμός μητρώου ΔΥΠΑ.", MsgBoxStyle.Information, "Μη εγγραφή στη ΔΥΠΑ")
            Exit Sub
        End If

        message = "Βρέθηκαν τα ακόλουθα στοιχεία:" & vbCrLf & vbCrLf
        message &= "Αριθμός Μητρώου ΔΥΠΑ: " & OAEDNumberS & vbCrLf & vbCrLf

        Try
            ' This lookup uses FindElement without the wait, so it relies on the page having
            ' loaded during the earlier wait. When it fails, the registry number is still saved to
            ' ActiveUserInfo, but HasChanges is not set.
            DateNextRenewal = driver.FindElement(By.XPath("//td[text()='Χρονικό διάστημα για την επόμενη ανανέωση του Δελτίου Ανεργίας']/following-sibling::td")).Text
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            ChromeApp.Kill()
            ActiveUserInfo.OAED_Number = OAEDNumberS
            MsgBox("Δεν βρέθηκε ενεργό δελτίο ανεργίας.", MsgBoxStyle.Information, "Χωρίς δελτίο ανεργίας")
            Exit Sub
        End Try

        ' A visible dialog is closed so that it does not cover the menu link. Only a missing
        ' dialog is ignored, and the 1000 ms pause gives the dialog time to close.
        Try
            Dim div As IWebElement = Nothing
            div = driver.FindElement(By.CssSelector("div.ui-dialog"))
            If div.Displayed Then
                Dim closeButton As IWebElement = div.FindElement(By.CssSelector("a.ui-dialog-titlebar-close"))
                closeButton.Click()
                Threading.Thread.Sleep(1000)
            End If
        Catch ex As NoSuchElementException
        End Try

        Try
            driver.FindElement(By.LinkText("Δελτία Ανεργίας")).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Dim ActiveCardDate As String = ""
            Dim ActiveCardDateExp As String = ""
            Dim ActiveCardRegNumber As String = ""
            Dim ActiveCardOrganization As String = ""
            ' The rows are scanned in page order, and the first row whose ISACTIVE cell contains
            ' the active-card text supplies all four values. A row without an ISACTIVE cell throws
            ' into the outer Catch.
            Dim rows As System.Collections.ObjectModel.ReadOnlyCollection(Of IWebElement) = driver.FindElements(By.XPath("//table[@class='uReport uReportHorizontal']//tbody/tr"))
            For Each row As IWebElement In rows
                Dim isActiveCell As IWebElement = row.FindElement(By.XPath(".//td[@headers='ISACTIVE']"))
                Dim isActiveText As String = isActiveCell.Text.Trim()
                If isActiveText.Contains("ΕΝΕΡΓΟ ΔΕΛΤΙΟ") Then
                    ActiveCardDate = row.FindElement(By.XPath(".//td[@headers='STARTDATE']")).Text.Trim()
                    ActiveCardDateExp = row.FindElement(By.XPath(".//td[@headers='ENDDATE']")).Text.Trim()
                    ActiveCardRegNumber = row.FindElement(By.XPath(".//td[@headers='REGNUMBER']")).Text.Trim()
                    ActiveCardOrganization = row.FindElement(By.XPath(".//td[@headers='ORGTITLE']")).Text.Trim()
                    Exit For
                End If
            Next

            ' When no row is active, the four values stay empty and the summary shows blank
            ' fields.
            message &= "Αριθμός Δελτίου Ανεργίας: " & ActiveCardRegNumber & vbCrLf
            message &= "Ισχύει έως: " & ActiveCardDateExp & vbCrLf
            message &= "Επόμενη ανανέωση το διάστημα: " & DateNextRenewal & vbCrLf & vbCrLf

            message &= "Θέλετε να γίνει εισαγωγή των στοιχείων στην καρτέλα στοιχείων;"

            ' The browser is shut down before the result dialog, so it does not stay open while
            ' the user decides.
            Me.Cursor = Cursors.Default
            driver.Quit()
            ChromeApp.Kill()

            If MsgBox(message, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Αποτέλεσμα") = MsgBoxResult.Yes Then
                ' The department and card number are stored before the dates are parsed, so they
                ' remain saved even when the date parsing fails.
                ActiveUserInfo.OAED_Number = OAEDNumberS
                ActiveUserInfo.Work_Unemployed_OAEDDepartment = ActiveCardOrganization
                ActiveUserInfo.Work_Unemployed_OAEDCardID = ActiveCardRegNumber
                Try
                    ' CDate parses with the current culture. An empty string, as left when no
                    ' active row was found, throws, and that leads to the warning message.
                    ActiveUserInfo.Work_Unemployed_OAEDCardStartDate = CDate(ActiveCardDate)
                    ActiveUserInfo.Work_Unemployed_OAEDCardExpireDate = CDate(ActiveCardDateExp)
                    MsgBox("Επιτυχής εισαγωγή στοιχείων.", MsgBoxStyle.Information, "Επιτυχία")
                Catch ex As Exception
                    MsgBox("Τα στοιχεία εισήχθησαν, αλλά οι ημερομηνίες του δελτίου δεν αναγνωρίστηκαν και δεν ενημερώθηκαν.", MsgBoxStyle.Exclamation, "Προσοχή")
                End Try
                ' This is set after any Yes answer, including when the dates were not updated.
                HasChanges = True
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            ChromeApp.Kill()
            ' The registry number was read successfully, so it is still stored when the card-list
            ' stage fails.
            ActiveUserInfo.OAED_Number = OAEDNumberS
            MsgBox("Πρόβλημα κατά την άντλσηη των στοιχείων δελτίου ανεργίας.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
        End Try

    End Sub

    Private Sub Tools_UserCheckKartaAnergiasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_UserCheckKartaAnergiasToolStripMenuItem.Click
        SeleniumOps_DYPAStoixeiaAnergias()
        ' This brings the form back to the front after the automation has closed the browser.
        Me.Activate()
        Me.Focus()
    End Sub

    Private Sub UserActions_SearchOKToolStripButton_Click(sender As Object, e As EventArgs) Handles UserActions_SearchOKToolStripButton.Click
        ' An empty search text is ignored. Otherwise the list is refilled using the text and the
        ' show-all toggle state.
        If UserActions_SearchToolStripTextBox.Text = "" Then Exit Sub
        FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub

    Private Sub UserToolsMenu_CheckKAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserToolsMenu_CheckKAToolStripMenuItem.Click
        ' This delegates to the Tools menu item, so both menus run the same lookup and refocus
        ' steps.
        Tools_UserCheckKartaAnergiasToolStripMenuItem.PerformClick()
    End Sub

    Private Sub UserActions_SearchToolStripTextBox_Click(sender As Object, e As EventArgs) Handles UserActions_SearchToolStripTextBox.Click

    End Sub

    Private Sub UserActions_SearchToolStripTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles UserActions_SearchToolStripTextBox.KeyUp
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Space Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.RButton
                If InputBox("Code?", "You shall not pass!") = My.Application.Info.Version.ToString.Replace(".", "") Then
                    Me.Main_AdminToolStripDropDownButton.Visible = True
                End If
            Case System.Windows.Forms.Keys.Delete And UserActions_SearchToolStripTextBox.Text.ToUpper = "KYROSRULES"
                Me.Main_AdminToolStripDropDownButton.Visible = True
            Case System.Windows.Forms.Keys.Enter
                ' Enter starts a search only when CommandsSettings_RefreshOnType is False. When it
                ' is True, Enter does nothing here.
                If CommandsSettings_RefreshOnType = False Then
                    UserActions_SearchOKToolStripButton.PerformClick()
                End If
        End Select
    End Sub

    Private Sub UserActions_UserListsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserActions_UserListsToolStripMenuItem.Click
        ' The dates form opens with its client search box already filled with the active user's
        ' surname.
        DatesInfo.SearchClientToolStripTextBox.Text = ActiveUserInfo.Eponimo
        DatesInfo.Show()
    End Sub

    Private Sub AdminTools_CopyNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_CopyNameToolStripMenuItem.Click
        If MainUsersListView.SelectedItems.Count = 0 Then Exit Sub
        Dim facName As String = ""
        ' The first column of the selected row holds a number that is used as the key into
        ' UsersInfo.
        With UsersInfo.Item(CInt(MainUsersListView.SelectedItems.Item(0).Text))
            Clipboard.SetText(.Eponimo & " " & .Onoma)
        End With
        MsgBox("Το ονοματεπώνμυμο αντιγράφηκε επιτυχώς.", MsgBoxStyle.Information, "Επιτυχής αντιγραφή")
    End Sub

    Private Sub AdminTools_SetDatabaseVersionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_SetDatabaseVersionToolStripMenuItem.Click
        ' The current package version is offered as the default. Cancel returns an empty string,
        ' so nothing changes.
        Dim newVer As String = InputBox("Γράψτε τον αριθμό της έκδοσης υπηρεσιών", "Νέα έκδοση υπηρεσιών", CommandsSettings_PackageVersion.ToString)
        If newVer <> "" Then
            ' IsNumeric also accepts decimals and large values. CByte rounds to even, so "2.5"
            ' gives 2 and "3.5" gives 4. Values that round to above 255 or below 0 are left out.
            If IsNumeric(newVer) AndAlso Math.Round(CDbl(newVer)) >= 0 AndAlso Math.Round(CDbl(newVer)) <= 255 Then
                CommandsSettings_PackageVersion = CByte(newVer)
                ' After a valid version is stored, the updates area is rearranged and everything
                ' is exported with the True flag.
                ArrangeUpdatesArea()
                ExportAll(True)
            End If
        End If
    End Sub

End Class
