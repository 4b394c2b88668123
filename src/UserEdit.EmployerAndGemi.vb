' Two form routines drive a Chrome browser through Selenium to fill this form's fields from web
' pages. SeleniumOps_GetBossInfo logs into the employment portal with the form's credential boxes,
' opens the employer page, and copies the employer's name, tax number, registration number and
' start date. SeleniumOps_GetGEMIInfo searches the registry site by the form's AFM, opens the
' matching company page, and fills title, legal form, chamber and registration number. Both
' disable the form while running, pause with fixed sleeps between page steps, and quit the driver
' on every exit path shown.
Imports System.Collections.ObjectModel
Imports System.Threading
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

#Region "Selenium related"
    ''' <summary>
    ''' Needs a non-empty username, otherwise it shows an error box and returns before any browser
    ''' is started.
    ''' </summary>
    Private Sub SeleniumOps_GetBossInfo()

        'We check if username is given
        If UserTaxisUsernameTextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί Taxisnet.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        ' Disabling the form blocks input while the browser works; the login, page-load and
        ' no-employer exits set it back to True.
        Enabled = False
        DisableCapsLock()
        Dim mychromeoptions As New ChromeOptions()
        mychromeoptions.BinaryLocation = ChromeEXEPath
        Dim defaultService As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        defaultService.HideCommandPromptWindow = True 'for hiding the console window 
        ' The browser runs headless unless the admin menu item is checked, in which case it opens
        ' visible and maximized so each step can be watched.
        If MainWindow.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.Checked = False Then
            mychromeoptions.AddArgument("--headless")
        Else
            mychromeoptions.AddArgument("--start-maximized")
        End If
        ' These preferences turn off Chrome's password-saving and autofill prompts and block
        ' notifications, so no popup covers the page elements being clicked.
        mychromeoptions.AddUserProfilePreference("credentials_enable_service", False)
        mychromeoptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        mychromeoptions.AddUserProfilePreference("autofill.profile_enabled", False)
        mychromeoptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        mychromeoptions.AddArgument("--disable-notifications")
        mychromeoptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        ' Excluding "enable-automation" and turning off the automation extension removes Chrome's
        ' automated-software banner.
        mychromeoptions.AddExcludedArgument("enable-automation")
        mychromeoptions.AddAdditionalOption("useAutomationExtension", False)
        Dim driver As IWebDriver = New ChromeDriver(defaultService, mychromeoptions)
        ' ChromeDriver also implements IJavaScriptExecutor, so the same driver object is used to
        ' run the script that sets the password field.
        Dim js As IJavaScriptExecutor = driver
        Try
            driver.Navigate.GoToUrl("https://myergani.gov.gr")
        Catch ex As Exception
            driver.Quit()
            Enabled = True
            MsgBox("Πρόβλημα κατά την είσοδο. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        ' CancelAll is checked between stages; when it is True the browser is closed and the
        ' routine returns without a message.
        If CancelAll = True Then
            driver.Quit()
            Exit Sub
        End If
        'Taxis Selection
        Try
            Dim buttonElement As IWebElement = driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_UseGSISLinkGov"))
            buttonElement.Click()
            ' A fixed pause of CommandsSettings_SeleniumWaitTime replaces an element wait, so a
            ' slow page can make the next FindElement throw and end in the error box.
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            driver.Quit()
            MsgBox("Πρόβλημα κατά την είσοδο. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        'Page Login
        Try
            driver.FindElement(By.Id("j_username")).Clear()
            driver.FindElement(By.Id("j_username")).SendKeys(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
            driver.FindElement(By.Id("j_password")).Clear()
            ' The password is written straight into the field's value by script rather than typed,
            ' so its characters reach the page verbatim with no key events, while the username is
            ' first passed through GetPassWithoutSpecialChars.
            js.ExecuteScript("arguments[0].value = arguments[1];", driver.FindElement(By.Name("j_password")), UserTaxisPasswordTextBox.Text)
            driver.FindElement(By.Id("btn-login-submit")).Click()
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            ' A second submit button follows the login form and must be clicked after the pause
            ' before the portal session opens.
            driver.FindElement(By.Id("btn-submit")).Click()
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            driver.Quit()
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα στην εισαγωγή των στοιχείων πρόσβασης. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        If CancelAll = True Then
            driver.Quit()
            Exit Sub
        End If

        'Page for modification
        Try
            ' Jumping straight to the employer page relies on the session cookie from the login
            ' just made.
            driver.Navigate.GoToUrl("https://myergani.gov.gr/Personal/Ergodotes.aspx")
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            driver.Quit()
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα στην φόρτωση της σελίδας ενεργού εργοδότη. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        If CancelAll = True Then
            driver.Quit()
            Exit Sub
        End If
        Try
            ' FindElements returns an empty collection instead of throwing, so Count tells whether
            ' the no-employer notice is on the page; the empty Catch lets any failure here fall
            ' through to the data read.
            Dim NodeExists As ReadOnlyCollection(Of IWebElement) = driver.FindElements(By.XPath("//span[contains(text(),'Δεν βρέθηκε κάποιος εργοδότης')]"))
            If NodeExists.Count > 0 Then
                driver.Quit()
                Enabled = True
                Activate()
                Focus()
                MsgBox("Δεν βρέθηκε κάποιος εργοδότης.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Κανένας εργοδότης")
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        If CancelAll = True Then
            driver.Quit()
            Exit Sub
        End If

        'Data Read
        Try
            Dim UserEmployeeBossNAmeElement As IWebElement = driver.FindElement(By.CssSelector("span.widget-caption"))
            Dim UserEmployeeBossNAmefull As String = UserEmployeeBossNAmeElement.Text
            ' The caption holds the name followed by the tag "(ΑΦΜ:" and the number. For "NAME
            ' (ΑΦΜ:123456789)" afmIndex points at "(", the name becomes "NAME" and the number
            ' "123456789" after the tag and ")" are stripped. Without the tag IndexOf gives -1,
            ' Substring throws and the error box is shown.
            Dim afmIndex As Integer = UserEmployeeBossNAmefull.IndexOf("(ΑΦΜ:")
            Dim UserEmployeeBossNAme As String = UserEmployeeBossNAmefull.Substring(0, afmIndex).Trim()
            Dim UserEmployeeBossAFM As String = UserEmployeeBossNAmefull.Substring(afmIndex)
            UserEmployeeBossAFM = UserEmployeeBossAFM.Replace("(ΑΦΜ:", "").Replace(")", "").Trim()
            ' Each value is read from the span that follows the label containing the given text.
            Dim UserEmployeeBossAME As IWebElement = driver.FindElement(By.XPath("//label[contains(text(),'Α.Μ.Ε')]/following-sibling::span"))
            Dim UserEmployeeBossAMEfull As String = UserEmployeeBossAME.Text
            Dim UserEmployeeBossStartDateElement As IWebElement = driver.FindElement(By.XPath("//label[contains(text(),'Διάστημα Εργασίας')]/following-sibling::span"))
            Dim UserEmployeeBossStartDate As String = UserEmployeeBossStartDateElement.Text
            UserEmployeeBossAMETextBox.Text = UserEmployeeBossAMEfull
            UserEmployeeBossNameTextBox.Text = UserEmployeeBossNAme
            UserEmployeeBossAFMTextBox.Text = UserEmployeeBossAFM
            ' The AMKA box is cleared so that no value from an earlier record stays beside the new
            ' employer data.
            UserEmployeeBossAMKATextBox.Text = ""
            ' The custom format makes the picker show day/month/year for the parsed start date.
            UserEmployeeBossStartDateDateTimePicker.Value = GetDateValueFromString(UserEmployeeBossStartDate)
            UserEmployeeBossStartDateDateTimePicker.CustomFormat = "dd/MM/yyyy"
        Catch ex As Exception
            driver.Quit()
            MsgBox("Πρόβλημα στην άντληση των στοιχείων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        ' On success the browser is closed; Enabled is not set back here.
        driver.Quit()
    End Sub
    ''' <summary>
    ''' Needs a non-empty AFM box; the browser always opens visible and maximized in this routine.
    ''' </summary>
    Private Sub SeleniumOps_GetGEMIInfo()

        'We check if AFM is given
        If UserAFMTextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η συμπλήρωση ΑΦΜ στην καρτέλα στοιχείων.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        Enabled = False
        ' The wait cursor is reset to Default on every later exit path shown.
        Cursor = Cursors.WaitCursor

        Dim mychromeoptions As New ChromeOptions()
        mychromeoptions.BinaryLocation = ChromeEXEPath
        Dim defaultService As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        defaultService.HideCommandPromptWindow = True 'for hiding the console window 
        mychromeoptions.AddArgument("--start-maximized")

        mychromeoptions.AddUserProfilePreference("credentials_enable_service", False)
        mychromeoptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        mychromeoptions.AddUserProfilePreference("autofill.profile_enabled", False)
        mychromeoptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        mychromeoptions.AddArgument("--disable-notifications")
        mychromeoptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        mychromeoptions.AddExcludedArgument("enable-automation")
        mychromeoptions.AddAdditionalOption("useAutomationExtension", False)
        Dim driver As IWebDriver = New ChromeDriver(defaultService, mychromeoptions)
        Try
            driver.Navigate.GoToUrl("https://publicity.businessportal.gr/")

            Dim js As IJavaScriptExecutor = driver
            ' WebDriverWait polls for up to 10 seconds until document.readyState is "complete"; a
            ' timeout throws and is handled by the Catch like a failed navigation.
            Dim wait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))
            wait.Until(Function(d) CType(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            MsgBox("Πρόβλημα στη σελίδα αναζήτησης. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            Dim SearchItemElement As IWebElement = driver.FindElement(By.Id("AutocompleteSearchItem"))
            SearchItemElement.Clear()
            ' The AFM is typed into the autocomplete box, and the pause gives the suggestion list
            ' time to appear before the search icon is clicked.
            SearchItemElement.SendKeys(UserAFMTextBox.Text)
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            MsgBox("Πρόβλημα στην εισαγωγή ΑΦΜ. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            ' The search button is found by its icon's data-testid, not by an id.
            Dim SearchElement1 As IWebElement = driver.FindElement(By.CssSelector("svg[data-testid='SearchIcon']"))
            SearchElement1.Click()
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            MsgBox("Πρόβλημα στη σελίδα αναζήτησης. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Dim CompanyCode As String = ""
        Try
            ' The first header cell of the first result row is taken as the company code, then
            ' used both for the GEMI number box and to build the company page address. When the
            ' search finds nothing this lookup throws, which is reported as the firm not being
            ' registered.
            Dim SearchElement As IWebElement = driver.FindElement(By.XPath("//tbody/tr[1]/th[1]"))
            CompanyCode = SearchElement.Text
            UserEpagelmaGEMINumberTextBox.Text = Trim(CompanyCode)
            driver.Navigate.GoToUrl("https://publicity.businessportal.gr/company/" + CompanyCode)
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            MsgBox("Η επιχείρηση με αυτόν τον ΑΦΜ δεν είναι εγεγραμμένη στο ΓΕΜΗ.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Μη εγγραφή στο ΓΕΜΗ")
            Exit Sub
        End Try
        ' Minimizing the browser and activating the form makes the confirmation boxes below appear
        ' in front.
        driver.Manage.Window.Minimize()
        Activate()
        Focus()

        Try
            Dim SearchElement As IWebElement = driver.FindElement(By.XPath("//tr[@id='Basic2']/td[2]//span"))
            Dim MyTitle As String = SearchElement.Text
            ' When the title cell shows the page's not-found text, the title is treated as empty.
            If MyTitle.Contains("Δεν βρέθηκε") Then MyTitle = ""
            Dim SearchElement2 As IWebElement = driver.FindElement(By.XPath("//tr[@id='Basic7']/td[2]"))
            Dim MyNomikoDesrc As String = SearchElement2.Text
            ' An empty field is filled directly; a filled one is replaced only after a Yes to a
            ' box that shows the found value.
            If UserEpagelmaTitleTextBox.Text <> "" Then
                If MsgBox("Θέλετε να αντικαταστήσετε τον τίτλο επιχείρησης με αυτόν που βρέθηκε στο μητρώο ΓΕΜΗ (" + MyTitle + ");", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.Yes Then UserEpagelmaTitleTextBox.Text = Trim(MyTitle)
            Else
                UserEpagelmaTitleTextBox.Text = Trim(MyTitle)
            End If
            If UserEpagelmaNomikoDescrTextBox.Text <> "" Then
                If MsgBox("Θέλετε να αντικαταστήσετε τη νομική μορφή της επιχείρησης με αυτήν που βρέθηκε στο μητρώο ΓΕΜΗ (" + MyNomikoDesrc + ");", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.Yes Then UserEpagelmaNomikoDescrTextBox.Text = Trim(MyNomikoDesrc)
            Else
                UserEpagelmaNomikoDescrTextBox.Text = Trim(MyNomikoDesrc)
            End If
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            MsgBox("Πρόβλημα στην άντληση στοιχείων επιχείρησης. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            ' Clicking the section heading expands it, and the 500 ms pause lets its rows render
            ' before they are read. text()= is an exact match, so the label strings must equal the
            ' page text character for character.
            Dim SearchElement As IWebElement = driver.FindElement(By.XPath("//h6[text()='Αρμόδια Τοπική Υπηρεσία Γ.Ε.ΜΗ.']"))
            SearchElement.Click()
            Thread.Sleep(500)
            Dim ChamberName As String = driver.FindElement(By.XPath("//td/div[text()='Aρμόδια Υπηρεσία ΓΕΜΗ']/parent::td/following-sibling::td/div")).Text
            Dim RegNumber As String = driver.FindElement(By.XPath("//td/div[text()='Αριθμός Μητρώου Επιμελητηρίου']/parent::td/following-sibling::td/div")).Text
            UserEpagelmaGEMIEpimelitirioDescTextBox.Text = Trim(ChamberName)
            UserEpagelmaGEMIEpimelitirioNumberTextBox.Text = Trim(RegNumber)
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            MsgBox("Πρόβλημα στην άντληση στοιχείων Επιμελητηρίου. Η διαδικασία θα διακοπεί.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        ' Only this success path closes the browser and restores both cursor and form.
        driver.Quit()
        Cursor = Cursors.Default
        Enabled = True

    End Sub
#End Region

End Class
