' Drives a Chrome browser through Selenium to sign in to a government contact-registry site with
' the Taxisnet credentials typed on this form. It then reads the personal, phone, email and
' address details the site shows and passes each one to UserEdit_Fields.FillNewField. Steps run in
' page order: credential check, browser setup, login, error-label check, consent checkbox and
' continue button, then one try block per group of data. CancelAll is polled between stages, and
' when it is set the browser is quit and False is returned. Each return after the driver exists
' quits it first, and a missing value in a later group is swallowed so the other groups still
' fill.
Imports System.Threading
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    Private Function SeleniumOps_EMEPInfo() As Boolean

        ' Both credentials must be present before Chrome is launched, so an empty box returns
        ' False without starting a browser.
        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Δεν έχουν συμπληρωθεί κωδικοί Taxisnet.", vbCritical, "Ελλειπή στοιχεία")
            Return False
        End If

        ' Runs before any credentials are typed into the login page.
        DisableCapsLock()

        Dim options As New ChromeOptions
        options.BinaryLocation = ChromeEXEPath
        Dim driverService As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        ' Hides the driver's console window so only the form, and optionally the browser, is
        ' visible.
        driverService.HideCommandPromptWindow = True

        ' The browser runs headless unless the admin menu item is checked, in which case it opens
        ' maximized so the run can be watched.
        If MainWindow.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.Checked = False Then
            options.AddArgument("--headless")
        Else

            options.AddArgument("--start-maximized")

        End If

        ' Turns off password-saving and autofill so no browser prompt is raised over the login
        ' fields.
        options.AddUserProfilePreference("credentials_enable_service", False)
        options.AddUserProfilePreference("profile.password_manager_enabled", False)
        options.AddUserProfilePreference("autofill.profile_enabled", False)
        options.AddUserProfilePreference("autofill.credit_card_enabled", False)


        options.AddArgument("--disable-notifications")
        ' Notifications are blocked twice: by the command-line switch and by the profile content
        ' setting, where 2 means block.
        options.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)

        ' Removes the automation switch and extension, which stops Chrome from showing its
        ' automated-software infobar.
        options.AddExcludedArgument("enable-automation")
        options.AddAdditionalOption("useAutomationExtension", False)

        Dim driver As IWebDriver = New ChromeDriver(driverService, options)

        Dim js As IJavaScriptExecutor = driver
        ' This 10-second wait serves both readyState checks around the login.
        Dim wait As WebDriverWait = New WebDriverWait(driver, TimeSpan.FromSeconds(10))

        driver.Navigate().GoToUrl("https://notify.gov.gr/dsae/ContactRegistryCit/faces/pages/mainmenu/index.xhtml")

        If CancelAll Then
            driver.Quit()
            Return False
        End If

        ' Any failure during loading or login quits the browser and rethrows, so the caller
        ' receives the exception and the Chrome window does not stay open.
        Try
        wait.Until(Function(d) DirectCast(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString = "complete")

        Dim TaxisUsername As IWebElement = driver.FindElement(By.Id("username"))
        TaxisUsername.SendKeys(UserTaxisUsernameTextBox.Text)

        Dim TaxisPassword As IWebElement = driver.FindElement(By.Id("password"))
        TaxisPassword.SendKeys(UserTaxisPasswordTextBox.Text)

        Dim LoginPath As IWebElement = driver.FindElement(By.CssSelector("button[name='btn_login']"))
        LoginPath.Click()

        If CancelAll Then
            driver.Quit()
            Return False
        End If

        wait.Until(Function(d) DirectCast(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString = "complete")
        Catch ex As Exception
            driver.Quit()
            Throw
        End Try

        Try
            ' A visible error label after login means the credentials were rejected. Its text is
            ' shown after the form is brought back to the front, and False is returned.
            ' NoSuchElementException means no label was found, so the flow carries on.
            Dim taxisNetErrorMSG As String = driver.FindElement(By.CssSelector("#errDiv label.error")).Text.Trim()
            driver.Quit()
            Cursor = Cursors.Default
            Me.Activate()
            Me.Focus()
            MsgBox(taxisNetErrorMSG, vbCritical, "Λανθασμένα στοιχεία πρόσβασης")
            Return False
        Catch ex As NoSuchElementException

        End Try

        ' Scrolls to the bottom so the consent checkbox further down the page can be clicked.
        js.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")

        If CancelAll Then
            driver.Quit()
            Return False
        End If

        Try
            Dim checkbox = driver.FindElement(By.CssSelector(".ui-chkbox-box"))
            checkbox.Click()

            Dim buttonWait As WebDriverWait = New WebDriverWait(driver, TimeSpan.FromSeconds(10))
            ' Until keeps calling the lambda while it returns Nothing. The lambda returns the
            ' button only once it is enabled, so the click cannot happen before the checkbox takes
            ' effect. After 10 seconds Until throws.
            Dim ContinueButton As IWebElement = buttonWait.Until(Function(d)
                                                                     Dim element As IWebElement = d.FindElement(By.Id("form1:enterButton"))
                                                                     If element.Enabled Then
                                                                         Return element
                                                                     End If
                                                                     Return Nothing
                                                                 End Function)
            ContinueButton.Click()

        Catch ex As Exception
            'Continue Button will be disabled and it will throw ex
        End Try

        If CancelAll Then
            driver.Quit()
            Return False
        End If

        ' There is no readyState wait after the continue click, so this fixed pause gives the data
        ' page time to render before it is read.
        Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        Try
            ' Each value is the span that follows a span whose text contains the label.
            ' FindElement takes the first match in document order. If one lookup fails, the fields
            ' already filled stay filled and the rest of the group is skipped. For example, if the
            ' third lookup fails, the first two boxes keep their values and the last three are
            ' left unchanged.
            Dim ProsopikaStoixeia_Epwnymo = driver.FindElement(By.XPath("//span[contains(text(),'Επώνυμο')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserEponimoTextBox", ProsopikaStoixeia_Epwnymo)
            Dim ProsopikaStoixeia_Onima = driver.FindElement(By.XPath("//span[contains(text(),'Όνομα')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserOnomaTextBox", ProsopikaStoixeia_Onima)
            Dim ProsopikaStoixeia_OnimaPatera = driver.FindElement(By.XPath("//span[contains(text(),'Πατρώνυμο')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserOnomaPateraTextBox", ProsopikaStoixeia_OnimaPatera)
            Dim ProsopikaStoixeia_OnimaMitera = driver.FindElement(By.XPath("//span[contains(text(),'Μητρώνυμο')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserOnomaMiterasTextBox", ProsopikaStoixeia_OnimaMitera)
            Dim ProsopikaStoixeia_ADT = driver.FindElement(By.XPath("//span[contains(text(),'Αριθμός εγγράφου ταυτοποίησης')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserADTTextBox", ProsopikaStoixeia_ADT)
            Dim ProsopikaStoixeia_AFM = driver.FindElement(By.XPath("//span[contains(text(),'Α.Φ.Μ.')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserAFMTextBox", ProsopikaStoixeia_AFM)
        Catch ex As Exception
            'Personal info missing
        End Try

        If CancelAll Then
            driver.Quit()
            Return False
        End If

        Try
            ' Mobile phone and email are found by fieldset id and the position of the span, not by
            ' label text, so they depend on those generated ids staying the same.
            Dim MobilePhone As IWebElement = driver.FindElement(By.XPath("//fieldset[@id='form1:j_idt70']//div[@class='d-flex']/span[2]"))
            Dim MobilePhoneText As String = MobilePhone.Text.Trim
            UserEdit_Fields.FillNewField("UserKinitoTextBox", MobilePhoneText)
        Catch ex As Exception
            'Mobile Phone missing
        End Try

        If CancelAll Then
            driver.Quit()
            Return False
        End If

        Try
            Dim HomePhone As IWebElement = driver.FindElement(By.XPath("//span[contains(text(),'Αριθμός σταθερού τηλεφώνου')]/following-sibling::span"))
            Dim HomePhoneText As String = HomePhone.Text.Trim
            UserEdit_Fields.FillNewField("UserKatoikiaStatheroTextBox", HomePhoneText)
        Catch ex As Exception
            'Home Phone missing
        End Try

        If CancelAll Then
            driver.Quit()
            Return False
        End If

        Try
            Dim EmailAddress As IWebElement = driver.FindElement(By.XPath("//fieldset[@id='form1:j_idt75']//div[@class='d-flex']/span[2]"))
            Dim EmailText As String = EmailAddress.Text.Trim
            UserEdit_Fields.FillNewField("UserEmailTextBox", EmailText)
        Catch ex As Exception
            'Email missing
        End Try

        If CancelAll Then
            driver.Quit()
            Return False
        End If

        Try
            ' These first six values are read but not filled. A failed lookup among them still
            ' skips every address field below.
            Dim Country = driver.FindElement(By.XPath("//span[contains(text(),'Χώρα')]/following-sibling::span")).Text.Trim
            Dim Perifereia = driver.FindElement(By.XPath("//span[contains(text(),'Περιφέρεια')]/following-sibling::span")).Text.Trim
            Dim Perifereiaki_Enotita = driver.FindElement(By.XPath("//span[contains(text(),'Περιφερειακή ενότητα')]/following-sibling::span")).Text.Trim
            Dim Dimos = driver.FindElement(By.XPath("//span[contains(text(),'Δήμος')]/following-sibling::span")).Text.Trim
            Dim Dimotiki_Enotita = driver.FindElement(By.XPath("//span[contains(text(),'Δημοτική ενότητα')]/following-sibling::span")).Text.Trim
            Dim Koinotita = driver.FindElement(By.XPath("//span[contains(text(),'Κοινότητα')]/following-sibling::span")).Text.Trim

            Dim Poli = driver.FindElement(By.XPath("//span[contains(text(),'Πόλη/Χωριό')]/following-sibling::span")).Text.Trim
            ' Town, area and street are uppercased before they are filled, while the street number
            ' is filled as read.
            UserEdit_Fields.FillNewField("UserKatoikiaPoliTextBox", Poli.ToUpper)
            Dim Perioxi = driver.FindElement(By.XPath("//span[contains(text(),'Συνοικία/Περιοχή')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserKatoikiaPerioxiTextBox", Perioxi.ToUpper)
            Dim TK = driver.FindElement(By.XPath("//span[contains(text(),'Ταχυδρομικός κώδικας')]/following-sibling::span")).Text.Trim
            ' Only the first five characters of the postcode are kept, so "12345 X" becomes
            ' "12345". A value shorter than five characters makes Substring throw, which skips the
            ' street and number.
            UserEdit_Fields.FillNewField("UserKatoikiaTKTextBox", TK.Substring(0, 5))
            Dim Odos = driver.FindElement(By.XPath("//span[contains(text(),'Οδός')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserKatoikiaOdosTextBox", Odos.ToUpper)
            Dim Arithmos = driver.FindElement(By.XPath("//span[contains(text(),'Αριθμός :')]/following-sibling::span")).Text.Trim
            UserEdit_Fields.FillNewField("UserKatoikiaArithmosTextBox", Arithmos)
        Catch ex As Exception
            'Personal info missing
        End Try

        ' Reaching this point returns True even when some groups found nothing to fill.
        driver.Quit()
        Return True
    End Function

End Class
