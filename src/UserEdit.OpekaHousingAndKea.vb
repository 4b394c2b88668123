' Fetches the current housing-benefit (Stegasi) and KEA application details for the person being
' edited, by driving Chrome through Selenium, and copies them into the form's benefit controls.
' Both procedures follow the same chain. They check that the tax-portal username and AMKA are
' filled, disable the form, start Chrome, sign in through the site's OAuth button, accept the
' terms and submit the AMKA. They then read the first application code from the listing table,
' open that application's page and parse its info row. Every catch quits the browser, re-enables
' the form and shows a message before leaving. Fixed Thread.Sleep pauses based on
' CommandsSettings_SeleniumWaitTime give each page time to load between steps.
Imports System.Threading
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Signs in to the housing-benefit site, takes the code of the first listed application and
    ''' fills the UserEpidomaStegasi controls from that application's edit page.
    ''' </summary>
    Private Sub SeleniumOps_OPEKA_Stegasi()

        ' Both the username and the AMKA are typed into the site, so the run stops before any
        ' browser starts when either is blank. The username is checked first, so when both are
        ' empty only its message appears.
        If UserTaxisUsernameTextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί Taxisnet.", vbCritical + vbOKOnly, "Ελλειπή στοιχεία")
            Exit Sub
        ElseIf UserAMKATextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η συμπλήρωση ΑΜΚΑ στην καρτέλα στοιχείων.", vbCritical + vbOKOnly, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        ' Keeps the user from editing or starting another run while the browser works; each exit
        ' path below sets it back to True.
        Me.Enabled = False

        ' Called before any text is typed into the browser.
        DisableCapsLock()

        Dim ChromeOptions As New ChromeOptions()
        ' The Chrome binary and its driver come from ChromeEXEPath and ChromeDriverEXEPath rather
        ' than from any installed default; the driver's console window is hidden.
        ChromeOptions.BinaryLocation = ChromeEXEPath

        Dim ChromeService As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        ChromeService.HideCommandPromptWindow = True

        ' These settings stop Chrome's password-save prompt, autofill and notifications (content
        ' setting 2 blocks them), so no pop-up covers the fields the script uses. The last two
        ' options remove the automation infobar.
        ChromeOptions.AddArgument("--start-maximized")
        ChromeOptions.AddUserProfilePreference("credentials_enable_service", False)
        ChromeOptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        ChromeOptions.AddUserProfilePreference("autofill.profile_enabled", False)
        ChromeOptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        ChromeOptions.AddArgument("--disable-notifications")
        ChromeOptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        ChromeOptions.AddExcludedArgument("enable-automation")
        ChromeOptions.AddAdditionalOption("useAutomationExtension", False)

        ' Declared as Nothing outside the Try so the catch can tell whether the driver was created
        ' before calling Quit.
        Dim SeleniumDriver As IWebDriver = Nothing

        Try
            SeleniumDriver = New ChromeDriver(ChromeService, ChromeOptions)

            SeleniumDriver.Navigate().GoToUrl("https://www.epidomastegasis.gr/pub/Account/Login")

            ' The OAuth button leads to the login form whose j_username and j_password fields are
            ' filled in the next step.
            SeleniumDriver.FindElement(By.XPath("//button[@id='Gsis.OAuth2']")).Click()
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            If SeleniumDriver IsNot Nothing Then SeleniumDriver.Quit()
            Me.Enabled = True
            MsgBox("Πρόβλημα στη σελίδα. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        ' Casts the same driver to a script executor, so both variables act on one browser
        ' session.
        Dim SeleniumJavaScript As IJavaScriptExecutor = SeleniumDriver
        Dim SeleniumDriverWait = New WebDriverWait(SeleniumDriver, TimeSpan.FromSeconds(10))

        Try

            SeleniumDriver.FindElement(By.Id("j_username")).Clear()
            ' The username passes through GetPassWithoutSpecialChars before it is typed. The
            ' password below is assigned to the field's value by script, so no keystrokes are sent
            ' for it and its text is used exactly as entered.
            SeleniumDriver.FindElement(By.Id("j_username")).SendKeys(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))

            SeleniumDriver.FindElement(By.Id("j_password")).Clear()
            SeleniumJavaScript.ExecuteScript("arguments[0].value = arguments[1];", SeleniumDriver.FindElement(By.Name("j_password")), UserTaxisPasswordTextBox.Text)

            SeleniumDriver.FindElement(By.Id("btn-login-submit")).Click()
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Πρόβλημα στην εισαγωγή διαπιστευτηρίων. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            ' Accepts the terms page shown after login; if btn-submit is missing, the run stops
            ' here.
            SeleniumDriver.FindElement(By.Id("btn-submit")).Click()   'Αποδοχή όρου
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            MsgBox("Πρόβλημα στην αποδοχή όρων. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            ' Scrolls to the bottom and waits a second so the AMKA input is in view before it is
            ' typed into.
            SeleniumJavaScript.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
            Thread.Sleep(1000)
            SeleniumDriver.FindElement(By.XPath("//input[@id='AMKA']")).SendKeys(UserAMKATextBox.Text)
            SeleniumDriver.FindElement(By.XPath("//button[contains(text(),'Είσοδος')]")).Click()  'Είσοδος
            ' Waits two seconds longer than usual, because the next step reads the applications
            ' table that this submit loads.
            Thread.Sleep(CommandsSettings_SeleniumWaitTime + 2000)
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Πρόβλημα στην εισαγωγή ΑΜΚΑ. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        'Διαβάζουμε τον κωδικό του αριθμού αίτησης
        Dim UserApplicationCode As String = ""
        Try
            ' Uses the first cell of the first body row of the member table as the application
            ' code. When nothing is listed, that cell holds the site's no-applications message,
            ' which is handled just below.
            Dim LastApplicationCode_XPath As String = "//table[contains(@class,'member-table')]/tbody/tr[1]/td[1]"
            Dim LastApplicationCode As IWebElement = SeleniumDriver.FindElement(By.XPath(LastApplicationCode_XPath))
            UserApplicationCode = LastApplicationCode.Text
            ' An exact match with the site's text ends the run with an information box quoting it,
            ' instead of opening an edit page with that text as a code. A missing table goes to
            ' the catch and its critical message.
            If UserApplicationCode = "Δε βρέθηκαν αιτήσεις που να σας αφορούν" Then
                SeleniumDriver.Quit()
                Me.Enabled = True
                Me.Activate()
                Me.Focus()
                MsgBox(UserApplicationCode & ".", vbInformation + vbOKOnly, "Καμία αίτηση")
                Exit Sub
            End If
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Δεν βρέθηκαν αιτήσεις. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Καμία αίτηση")
            Exit Sub
        End Try

        ' Appends the code read above to the edit path, so the page opened belongs to the first
        ' listed application.
        SeleniumDriver.Navigate().GoToUrl("https://www.epidomastegasis.gr/pub/Application/Edit/" & UserApplicationCode)
        Thread.Sleep(CommandsSettings_SeleniumWaitTime + 2000)

        Try
            ' Only a missing info row aborts. Each field below has its own Try, so one absent or
            ' unparsable span blanks just that control and the rest are still filled.
            Dim AddInfoPanel As IWebElement = SeleniumDriver.FindElement(By.CssSelector("div.application-info-row"))

            'ΑΙΤΗΣΗ Νο
            Try
                UserEpidomaStegasiAitisiNoTextBox.Text = AddInfoPanel.FindElement(By.CssSelector("span.id")).Text
            Catch ex As Exception
                UserEpidomaStegasiAitisiNoTextBox.Text = ""
            End Try

            'Κατάσταση
            Try
                UserEpidomaStegasiStateComboBox.Text = AddInfoPanel.FindElement(By.CssSelector("span.state")).Text
            Catch ex As Exception
                UserEpidomaStegasiStateComboBox.Text = ""
            End Try

            'Περίοδος επιδότησης
            Try
                Dim PeriodFound As String = AddInfoPanel.FindElement(By.CssSelector("span.period")).Text
                ' Splitting on single spaces expects "from - to". For example, "21/02/2022 -
                ' 21/08/2022" gives {"21/02/2022", "-", "21/08/2022"}, so index 0 is the start and
                ' index 2 the end. Text with fewer than three parts throws, and both pickers are
                ' cleared.
                Dim DatesArray As String() = PeriodFound.Split(New Char() {" "c})
                Dim AitisiFrom As String = DatesArray(0) '21/02/2022 - 'ΕΜΦΑΝΙΖΟΥΜΕ ΤΟ FROM
                Dim AitisiTo As String = DatesArray(2)

                UserEpidomaStegasiFromDateTimePicker.Value = GetDateValueFromString(AitisiFrom)
                UserEpidomaStegasiToDateTimePicker.Value = GetDateValueFromString(AitisiTo)

                ' Sets the pickers' display to day/month/year only once real values have been
                ' assigned.
                UserEpidomaStegasiFromDateTimePicker.CustomFormat = "dd/MM/yyyy"
                UserEpidomaStegasiToDateTimePicker.CustomFormat = "dd/MM/yyyy"
            Catch ex As Exception
                ' On any failure, both dates are reset through the clear buttons' own click
                ' handlers, so neither keeps a value from an earlier run.
                Clear_UserEpidomaStegasiFromButton.PerformClick()
                Clear_UserEpidomaStegasiToButton.PerformClick()
            End Try

            'ΠΟΣΟ
            Try
                Dim AmountFound As String = AddInfoPanel.FindElement(By.CssSelector("span.amount")).Text
                ' For example, "350 €" loses the euro sign and the surrounding spaces to become
                ' "350", and CInt gives 350. Text CInt cannot convert, or a value outside the
                ' control's range, falls to the catch, which sets 0.
                AmountFound = AmountFound.Replace("€", "").Trim
                UserEpidomaStegasiMoneyNumericUpDown.Value = CInt(AmountFound)
            Catch ex As Exception
                UserEpidomaStegasiMoneyNumericUpDown.Value = 0
            End Try

        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Πρόβλημα κατά την άντληση των στοιχείων. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        ' Only a complete pass reaches this point: the browser is closed and the info-date label
        ' is stamped with the current time to record when the data was fetched.
        SeleniumDriver.Quit()
        UserEpidomaStegasiInfoDateToolStripLabel.Text = GetDateStringFromDate(Date.Now, True)
        Me.Enabled = True
        Me.Activate()
        Me.Focus()

    End Sub

    ''' <summary>
    ''' Same flow as SeleniumOps_OPEKA_Stegasi against the KEA site, filling the UserEpidomaKEA
    ''' controls. It differs in where the application code is read, which page is opened and how the
    ''' period is parsed.
    ''' </summary>
    Private Sub SeleniumOps_OPEKA_KEA()

        If UserTaxisUsernameTextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί Taxisnet.", vbCritical + vbOKOnly, "Ελλειπή στοιχεία")
            Exit Sub
        ElseIf UserAMKATextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η συμπλήρωση ΑΜΚΑ στην καρτέλα στοιχείων.", vbCritical + vbOKOnly, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        Me.Enabled = False

        DisableCapsLock()

        Dim ChromeOptions As New ChromeOptions()
        ChromeOptions.BinaryLocation = ChromeEXEPath

        Dim ChromeService As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        ChromeService.HideCommandPromptWindow = True

        ChromeOptions.AddArgument("--start-maximized")
        ChromeOptions.AddUserProfilePreference("credentials_enable_service", False)
        ChromeOptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        ChromeOptions.AddUserProfilePreference("autofill.profile_enabled", False)
        ChromeOptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        ChromeOptions.AddArgument("--disable-notifications")
        ChromeOptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        ChromeOptions.AddExcludedArgument("enable-automation")
        ChromeOptions.AddAdditionalOption("useAutomationExtension", False)

        Dim SeleniumDriver As IWebDriver = New ChromeDriver(ChromeService, ChromeOptions)

        SeleniumDriver.Navigate().GoToUrl("https://keaprogram.gr/pubnr/Account/Login")

        Try
            SeleniumDriver.FindElement(By.XPath("//button[@id='Gsis.OAuth2']")).Click()
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Πρόβλημα στη σελίδα. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Dim SeleniumJavaScript As IJavaScriptExecutor = SeleniumDriver
        Dim SeleniumDriverWait = New WebDriverWait(SeleniumDriver, TimeSpan.FromSeconds(10))

        Try
            ' Unlike the housing flow, the username field is located by name and is not cleared
            ' first.
            SeleniumDriver.FindElement(By.Name("j_username")).SendKeys(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
            SeleniumJavaScript.ExecuteScript("arguments[0].value = arguments[1];", SeleniumDriver.FindElement(By.Name("j_password")), UserTaxisPasswordTextBox.Text)
            SeleniumDriver.FindElement(By.Id("btn-login-submit")).Click()
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Πρόβλημα στην εισαγωγή διαπιστευτηρίων. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            SeleniumDriver.FindElement(By.Id("btn-submit")).Click()   'Αποδοχή όρου
            Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Πρόβλημα στην αποδοχή όρων. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            SeleniumJavaScript.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
            Thread.Sleep(1000)
            SeleniumDriver.FindElement(By.XPath("//input[@id='AMKA']")).SendKeys(UserAMKATextBox.Text)
            ' On this site the sign-in control is an input of type submit with the value Είσοδος,
            ' not a button element.
            Dim SubmitButton As IWebElement = SeleniumDriver.FindElement(By.XPath("//input[@type='submit' and @value='Είσοδος']"))
            SubmitButton.Click()
            Thread.Sleep(CommandsSettings_SeleniumWaitTime + 2000)
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Πρόβλημα στην εισαγωγή ΑΜΚΑ. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        'Διαβάζουμε τον κωδικό του αριθμού αίτησης
        Dim ApplicationCode As String = ""
        Try
            ' Takes the code from the third column of the first row, trimmed of spaces. The XPath
            ' matches the table's full class attribute exactly, so any change to that class list
            ' makes the lookup fail. A missing cell is the only thing that ends the run here.
            ApplicationCode = SeleniumDriver.FindElement(By.XPath("//table[@class='table table-hover table-bordered table-condensed table-responsive member-table']/tbody/tr[1]/td[3]")).Text.Trim
        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Δεν βρέθηκαν αιτήσεις. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Καμία αίτηση")
            Exit Sub
        End Try

        ' Opens the View page of the application whose code was read above.
        SeleniumDriver.Navigate().GoToUrl("https://keaprogram.gr/pubnr/Application/View/" & ApplicationCode)
        Thread.Sleep(CommandsSettings_SeleniumWaitTime + 2000)

        Try
            Dim AddInfoPanel As IWebElement = SeleniumDriver.FindElement(By.CssSelector("div.application-info-row"))

            'ΑΙΤΗΣΗ Νο
            Try
                UserEpidomaKEAAitisiNoTextBox.Text = AddInfoPanel.FindElement(By.CssSelector("span.id")).Text
            Catch ex As Exception
                UserEpidomaKEAAitisiNoTextBox.Text = ""
            End Try

            'Κατάσταση
            Try
                UserEpidomaKEAStateComboBox.Text = AddInfoPanel.FindElement(By.CssSelector("span.state")).Text
            Catch ex As Exception
                UserEpidomaKEAStateComboBox.Text = ""
            End Try

            'Περίοδος επιδότησης
            Try
                Dim PeriodFound As String = AddInfoPanel.FindElement(By.CssSelector("span.period")).Text
                ' Uses the same "from - to" split as the housing flow, but here both parts must
                ' contain "/" before conversion; otherwise both pickers are cleared.
                Dim DatesArray As String() = PeriodFound.Split(New Char() {" "c})
                Dim AitisiFrom As String = DatesArray(0)
                Dim AitisiTo As String = DatesArray(2)

                If AitisiFrom.Contains("/") And AitisiTo.Contains("/") Then
                    ' ConvertMonthYearToFullDate is called with False for the start of the period
                    ' and True for its end, so the two ends are converted with different flags.
                    UserEpidomaKEAFromDateTimePicker.Value = ConvertMonthYearToFullDate(AitisiFrom, False)
                    UserEpidomaKEAToDateTimePicker.Value = ConvertMonthYearToFullDate(AitisiTo, True)
                    UserEpidomaKEAFromDateTimePicker.CustomFormat = "dd/MM/yyyy"
                    UserEpidomaKEAToDateTimePicker.CustomFormat = "dd/MM/yyyy"
                Else
                    Clear_UserEpidomaKEAFromButton.PerformClick()
                    Clear_UserEpidomaKEAToButton.PerformClick()
                End If
            Catch ex As Exception
                Clear_UserEpidomaKEAFromButton.PerformClick()
                Clear_UserEpidomaKEAToButton.PerformClick()
            End Try

            'ΠΟΣΟ Εισοδήματος
            Try
                ' Parsed as in the housing flow: the euro sign and spaces are removed, CInt
                ' converts the rest, and any failure sets the control to 0.
                Dim AmountFound As String = AddInfoPanel.FindElement(By.CssSelector("span.amount")).Text
                AmountFound = AmountFound.Replace("€", "").Trim
                UserEpidomaKEAMoneyNumericUpDown.Value = CInt(AmountFound)
            Catch ex As Exception
                UserEpidomaKEAMoneyNumericUpDown.Value = 0
            End Try

        Catch ex As Exception
            SeleniumDriver.Quit()
            Me.Enabled = True
            Me.Activate()
            Me.Focus()
            MsgBox("Πρόβλημα κατά την άντληση των στοιχείων. Η διαδικασία θα διακοπεί.", vbCritical + vbOKOnly, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        ' Finishes as the housing flow does: the browser is closed, the KEA info-date label gets
        ' the current time and the form is re-enabled.
        SeleniumDriver.Quit()
        UserEpidomaKEAInfoDateToolStripLabel.Text = GetDateStringFromDate(Date.Now, True)
        Me.Enabled = True
        Me.Activate()
        Me.Focus()

    End Sub

End Class
