' Looks up a person's AMKA on the public amka.gr site by driving Chrome through Selenium: it fills
' the site's two-step search form from this form's fields and copies the returned number into
' UserAMKATextBox. The method checks the required fields first and asks before overwriting an
' existing value. It then launches Chrome using ChromeEXEPath and ChromeDriverEXEPath. Each page
' step follows a fixed sleep based on CommandsSettings_SeleniumWaitTime and sits in its own Try.
' Every exit after launch restores the cursor and quits the driver, so no browser process is left
' running.
Imports System.Runtime.CompilerServices
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    Private Sub SeleniumOps_ExwAMKA()
        ' All checks run before Chrome is started, so missing data never costs a browser launch;
        ' the first failing group shows its message and the method stops.
        If UserEponimoTextBox.Text = "" Or UserOnomaTextBox.Text = "" Then
            MsgBox("Το ονοματεπώνυμο είναι υποχρεωτικό πεδίο για την εύρεση του ΑΜΚΑ", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        ElseIf UserOnomaPateraTextBox.Text = "" Or UserOnomaMiterasTextBox.Text = "" Then
            MsgBox("Το όνομα πατέρα και μητέρας είναι υποχρεωτικό πεδίο για την εύρεση του ΑΜΚΑ", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        ElseIf UserHmerominiaGennisisDateTimePicker.Value = DateSerial(1900, 1, 1) Then
            MsgBox("Η ημερομηνία γέννησης είναι υποχρεωτικό πεδίο για την εύρεση του ΑΜΚΑ", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        ElseIf UserAFMTextBox.Text = "" Then
            MsgBox("Ο ΑΦΜ είναι υποχρεωτικό πεδίο για την εύρεση του ΑΜΚΑ", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        ElseIf UserADTTextBox.Text = "" Then
            MsgBox("Ο Αριθμός Δελτίου Ταυτότητας είναι υποχρεωτικό πεδίο για την εύρεση του ΑΜΚΑ", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        End If

        ' An existing AMKA is only replaced if the user answers Yes; answering No leaves the field
        ' untouched.
        If UserAMKATextBox.Text <> "" Then
            If MsgBox("Υπάρχει ήδη καταχωρημένος ΑΜΚΑ. Θέλετε να τον αντικαταστήσετε;", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ΑΜΚΑ υπάρχει ήδη") = vbNo Then
                Exit Sub
            End If
        End If

        ' The wait cursor stays until one of the exit paths below resets it to the default.
        Me.Cursor = Cursors.WaitCursor

        ' Configure ChromeOptions with custom profile settings
        Dim op As New ChromeOptions()
        op.BinaryLocation = ChromeEXEPath
        Dim chromeService As ChromeDriverService
        chromeService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        chromeService.HideCommandPromptWindow = True
        ' Add arguments
        op.AddArgument("--start-maximized")
        ' Chrome's saved-password service and autofill are switched off for this session's
        ' profile.
        op.AddUserProfilePreference("credentials_enable_service", False)
        op.AddUserProfilePreference("profile.password_manager_enabled", False)
        op.AddUserProfilePreference("autofill.profile_enabled", False)
        op.AddUserProfilePreference("autofill.credit_card_enabled", False)
        op.AddArgument("--disable-notifications")
        op.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)

        ' Exclude Selenium automation settings
        op.AddExcludedArgument("enable-automation")
        ' Together with the excluded enable-automation switch, this removes Chrome's automation
        ' switch and extension option for the launched browser.
        op.AddAdditionalOption("useAutomationExtension", False)

        Dim driver As IWebDriver
        driver = New ChromeDriver(chromeService, op)

        Try
            ' A navigation failure quits the browser and returns without any message to the user.
            driver.Navigate().GoToUrl("https://www.amka.gr/")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            Exit Sub
        End Try

        Dim js As IJavaScriptExecutor = CType(driver, IJavaScriptExecutor)
        Dim setValueScript As String =
    "var el = document.getElementById('{ID}');" &
    "el.value = '{VAL}';" &
    "el.dispatchEvent(new Event('change', { bubbles: true }));" &
    "el.dispatchEvent(new Event('blur', { bubbles: true }));"

        ' Sleeps for the configured wait minus 500 ms, e.g. a setting of 2000 gives a 1500 ms
        ' pause before the tab is searched for.
        System.Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime - 500)
        Try
            Dim Clickaki As IWebElement = driver.FindElement(By.Id("search-amka-tab"))
            ' The tab is clicked through JavaScript on the element rather than through a native
            ' Selenium click.
            js.ExecuteScript("arguments[0].click();", Clickaki)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            Exit Sub
        End Try
        System.Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime - 500)
        Try
            Dim eponymo As IWebElement = driver.FindElement(By.Id("amka-last-name"))
            eponymo.Clear()
            eponymo.SendKeys(UserEponimoTextBox.Text)
            Dim onoma As IWebElement = driver.FindElement(By.Id("amka-first-name"))
            onoma.Clear()
            onoma.SendKeys(UserOnomaTextBox.Text)

            Dim hmerominiagennisis As IWebElement = driver.FindElement(By.Id("amka-birth-date"))
            hmerominiagennisis.Clear()
            ' The date is typed as ddMMyyyy with no separators, e.g. 5 March 1980 becomes
            ' 05031980.
            hmerominiagennisis.SendKeys(UserHmerominiaGennisisDateTimePicker.Value.ToString("dd") & UserHmerominiaGennisisDateTimePicker.Value.ToString("MM") & UserHmerominiaGennisisDateTimePicker.Value.ToString("yyyy"))

            Dim patras As IWebElement = driver.FindElement(By.Id("amka-father-name"))
            patras.Clear()
            patras.SendKeys(UserOnomaPateraTextBox.Text)
            Dim mitera As IWebElement = driver.FindElement(By.Id("amka-mother-name"))
            mitera.Clear()
            mitera.SendKeys(UserOnomaMiterasTextBox.Text)


            ' The Step 2 button is located by its visible text, so a change to the page's wording
            ' will land in the Catch below.
            Dim AfmInput As IWebElement = driver.FindElement(By.XPath("//button[contains(text(),'Βήμα 2')]"))
            js.ExecuteScript("arguments[0].scrollIntoView(true);", AfmInput)
            ' A 300 ms pause lets the scroll finish before the scripted click.
            System.Threading.Thread.Sleep(300)
            js.ExecuteScript("arguments[0].click();", AfmInput)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            MsgBox("Πρόβλημα κατά την συμπλήρωση των στοιχείων.", MsgBoxStyle.Critical, "Αποτυχημένη ενέργεια")
            Exit Sub
        End Try

        System.Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime - 500)
        Try
            Dim afm As IWebElement = driver.FindElement(By.Id("amka-afm"))
            afm.Clear()
            afm.SendKeys(UserAFMTextBox.Text)
            Dim Aritmos_ADT As IWebElement = driver.FindElement(By.Id("amka-id-text"))
            Aritmos_ADT.Clear()
            Aritmos_ADT.SendKeys(UserADTTextBox.Text)
            ' The search button is also found by its visible text and clicked the same way as the
            ' Step 2 button.
            Dim SearchInput As IWebElement = driver.FindElement(By.XPath("//button[contains(text(),'Αναζητηση')]"))
            js.ExecuteScript("arguments[0].scrollIntoView(true);", SearchInput)
            System.Threading.Thread.Sleep(300)
            js.ExecuteScript("arguments[0].click();", SearchInput)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            MsgBox("Πρόβλημα κατά την συμπλήρωση των στοιχείων.", MsgBoxStyle.Critical, "Αποτυχημένη ενέργεια")
            Exit Sub
        End Try

        System.Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime - 500)
        Try
            ' WebDriverWait keeps retrying FindElement for up to 10 seconds and ignores not-found
            ' errors until it times out.
            Dim wait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))
            ' Wait for the AMKA element with class "search-result-identifier-value" to load
            Dim amkaElement As IWebElement = wait.Until(Function(d) d.FindElement(By.CssSelector("p.search-result-identifier-value")))

            ' Get the AMKA value from the element
            Dim amkaValue As String = amkaElement.Text

            Me.Cursor = Cursors.Default

            ' The browser is closed before the text box is written, so the result is kept even
            ' though the page is gone.
            driver.Quit()

            UserAMKATextBox.Text = amkaValue

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            driver.Quit()
            ' Any failure here, including the 10-second timeout when no result appears, is
            ' reported as no matching person.
            MsgBox("Δεν βρέθηκε χρήστης με αυτά  τα στοιχεία.", MsgBoxStyle.Critical, "Αποτυχημένη ενέργεια")
        End Try

    End Sub

End Class
