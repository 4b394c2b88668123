' Uses Selenium to drive a local Chrome instance against three public web services and copies the
' results into this form. The vehicle and insurance procedures each read the plate from the car
' selected in UserCarsInfoListView, pause on a MsgBox while the user solves a CAPTCHA in the
' browser, then scrape the result page into that car's DataCars entry and rebuild the list. The E9
' procedure logs in with the Taxisnet fields, walks the portal to the property tab and collects
' one DataE9_P1Properties per table row into E9_P1PropertiesInfo. After the browser is closed, the
' user picks one of those rows in SelectFromList, and its values fill the residence fields.
Imports System.Windows.Forms
Imports System.Net.Mail
Imports System.Runtime.InteropServices.Marshal
Imports System.Text.RegularExpressions
Imports System.ServiceModel
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the description, type, colour and active flag of the selected car from the gov.gr
    ''' vehicle-insurance declaration page. A car row must be selected, because SelectedItems(0)
    ''' throws on an empty selection.
    ''' </summary>
    Private Sub SeleniumOps_GovGRCarInfo()

        Dim CarInfo As DataCars
        CarInfo = CarsInfo(UserCarsInfoListView.SelectedItems(0).Text)

        ' These options and the driver service are repeated in all three procedures: the browser
        ' opens maximised, and password saving, autofill and notifications are turned off so no
        ' browser prompt covers the page being scraped.
        Dim options As New ChromeOptions()
        options.BinaryLocation = ChromeEXEPath
        ' HideCommandPromptWindow stops the chromedriver console window from appearing next to the
        ' browser.
        Dim service As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        service.HideCommandPromptWindow = True
        options.AddArgument("--start-maximized")
        options.AddUserProfilePreference("credentials_enable_service", False)
        options.AddUserProfilePreference("profile.password_manager_enabled", False)
        options.AddUserProfilePreference("autofill.profile_enabled", False)
        options.AddUserProfilePreference("autofill.credit_card_enabled", False)
        options.AddArgument("--disable-notifications")
        options.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)

        Dim driver As IWebDriver = New ChromeDriver(service, options)

        Me.Cursor = Cursors.WaitCursor

        driver.Navigate().GoToUrl("https://dilosi.services.gov.gr/templates/VEHICLE-INSURANCE")

        Dim js As IJavaScriptExecutor = CType(driver, IJavaScriptExecutor)
        ' The browser alert and the blocking MsgBox together hold this procedure until the user
        ' has solved the CAPTCHA and pressed Continue. Nothing below runs before OK is clicked.
        js.ExecuteScript("alert('Συμπληρώστε το CAPTCHA και πατήστε το πλήκτρο <Συνέχεια>. Στη συνέχεια, πατήστε OK στην εφαρμογή ώστε να γίνει άντληση των στοιχείων.');")
        MsgBox("Συμπληρώστε το CAPTCHA και πατήστε το πλήκτρο <Συνέχεια>. στο παράθυρο του browser σας. Στη συνέχεια πατήστε ΟΚ.", vbInformation, Title:="Συνέχεια διαδικασίας")

        Try
            ' Types the plate and presses the second Continue. Failures are swallowed so the read
            ' step below still runs; its Catch reports any problem instead.
            driver.FindElement(By.Id("platenumber")).SendKeys(CarInfo.Plate)
            driver.FindElement(By.XPath("//button[contains(text(),'Συνέχεια')]")).Click()
            ' Adds one second to the configured wait so the vehicle details are rendered before
            ' they are read.
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 1000)
        Catch ex As Exception
        End Try

        Try
            ' Each value is the dd that follows the dt whose span text equals the label. If any
            ' one label is missing, none of the fields are set and the error message is shown.
            Dim TypeText As String = driver.FindElement(By.XPath("//dt[span='Τύπος']/following-sibling::dd")).Text
            Dim ConstructorText As String = driver.FindElement(By.XPath("//dt[span='Κατασκευαστής']/following-sibling::dd")).Text
            Dim ColorText As String = driver.FindElement(By.XPath("//dt[span='Χρώμα']/following-sibling::dd")).Text
            Dim StateText As String = driver.FindElement(By.XPath("//dt[span='Κατάσταση']/following-sibling::dd")).Text

            CarInfo.Description = ConstructorText
            CarInfo.CarType = TypeText
            CarInfo.CarColor = ColorText
            ' The car counts as active only when the state text contains ΣΕ ΚΙΝΗΣΗ. Any other
            ' state, including an empty one, sets it inactive.
            If StateText.Contains("ΣΕ ΚΙΝΗΣΗ") Then
                CarInfo.Active = True
            Else
                CarInfo.Active = False
            End If
        Catch ex As Exception
            MsgBox("Πρόβλημα κατά την άντληση των στοιχείων.", vbCritical, Title:="Μη δυνατή άντληση")
        End Try

        ' Runs whether or not the scrape succeeded, so the browser is always closed and the car
        ' list is rebuilt with disabled cars shown.
        driver.Quit()
        Me.Cursor = Cursors.Default
        FillCarsListView(UserAFMTextBox.Text, UserCarsInfoListView, showdisabled:=True)

    End Sub

    ''' <summary>
    ''' Reads the insurance company and expiry date of the selected car from the hic.gr lookup page,
    ''' using the car's plate and owner AFM.
    ''' </summary>
    Private Sub SeleniumOps_InsuranceInfo()

        Dim CarInfo As DataCars
        CarInfo = CarsInfo(UserCarsInfoListView.SelectedItems(0).Text)

        Dim options As New ChromeOptions()
        options.BinaryLocation = ChromeEXEPath
        Dim service As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        service.HideCommandPromptWindow = True
        options.AddArgument("--start-maximized")
        options.AddUserProfilePreference("credentials_enable_service", False)
        options.AddUserProfilePreference("profile.password_manager_enabled", False)
        options.AddUserProfilePreference("autofill.profile_enabled", False)
        options.AddUserProfilePreference("autofill.credit_card_enabled", False)
        options.AddArgument("--disable-notifications")
        options.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)

        Dim driver As IWebDriver = New ChromeDriver(service, options)

        Me.Cursor = Cursors.WaitCursor

        driver.Navigate().GoToUrl("https://www.hic.gr/hic/Check_ins.aspx")

        ' Plate and AFM are typed before the prompt, so the user only has to fill the CAPTCHA. The
        ' user must not press search, because the code clicks BtnSearch itself after OK.
        driver.FindElement(By.Id("license")).SendKeys(CarInfo.Plate)
        driver.FindElement(By.Id("tax_no")).SendKeys(CarInfo.AFMOwner)

        Dim js As IJavaScriptExecutor = CType(driver, IJavaScriptExecutor)
        js.ExecuteScript("alert('Συμπληρώστε το captcha στο αντίστοιχο πεδίο. Μην πατήσετε το πλήκτρο <Αναζήτηση>. Στη συνέχεια, πατήστε OK στην εφαρμογή ώστε να γίνει άντληση των στοιχείων.');")
        MsgBox("Συμπληρώστε το captcha στο αντίστοιχο πεδίο στον browser σας. Μην πατήσετε το πλήκτρο <Αναζήτηση>. Στη συνέχεια πατήστε OK.", vbInformation, Title:="Συνέχεια εφαρμογής")

        Try
            driver.FindElement(By.Id("BtnSearch")).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
        End Try

        Try
            Dim InsuranceInfo As String = driver.FindElement(By.Id("Res_Text")).Text
            ' For an uninsured car, the site's own text is shown without its closing thanks line.
            ' The procedure then exits early without writing to the car or rebuilding the list.
            If InsuranceInfo.Contains("δεν εμφανίζεται ασφαλισμένο στη βάση δεδομένων μας") Then
                MsgBox(InsuranceInfo.Replace("Ευχαριστούμε που χρησιμοποιήσατε την εφαρμογή ______________________________", ""), vbInformation, Title:="Δεν βρέθηκε ασφάλεια")
                Me.Cursor = Cursors.Default
                driver.Quit()
                Exit Sub
            End If

            Dim CompanyText As String = "στήν"
            Dim TextBeforeExpireDateFrom As String = "από"
            Dim TextBeforeExpireDateTo As String = "έως"
            Dim EndText As String = "Ευχαριστούμε"
            ' The company is the text between the end of στήν and the start of από. The expiry
            ' date is the text between the end of έως and the start of Ευχαριστούμε. For example,
            ' "… στήν X από 01/01/2024 έως 31/12/2024 Ευχαριστούμε" yields "X" and "31/12/2024".
            ' If a marker is missing, IndexOf gives -1, Substring throws, and the Catch shows its
            ' message.
            Dim IndexCompany As Integer = InsuranceInfo.IndexOf(CompanyText) + CompanyText.Length
            Dim IndexBeforeStartDate As Integer = InsuranceInfo.IndexOf(TextBeforeExpireDateFrom)
            Dim IndexExpireDate As Integer = InsuranceInfo.IndexOf(TextBeforeExpireDateTo) + TextBeforeExpireDateTo.Length
            Dim IndexEnd As Integer = InsuranceInfo.IndexOf(EndText)
            Dim InsuranceCompany As String = InsuranceInfo.Substring(IndexCompany, IndexBeforeStartDate - IndexCompany).Trim
            Dim InsuranceExpireDateString As String = InsuranceInfo.Substring(IndexExpireDate, IndexEnd - IndexExpireDate).Trim
            ' Parsing, formatting as a short date and parsing again drops any time part. Both
            ' conversions follow the current culture's date format.
            Dim InsuranceExpireDate As DateTime = CDate(CDate(InsuranceExpireDateString).ToShortDateString)

            CarInfo.InsuranceCompany = InsuranceCompany
            CarInfo.InsuranceEndDate = InsuranceExpireDate
        Catch ex As Exception
            MsgBox("Αδύνατη η άντληση στοιχείων.", MsgBoxStyle.Critical, "Λάθος")
        End Try

        driver.Quit()
        Me.Cursor = Cursors.Default
        FillCarsListView(UserAFMTextBox.Text, UserCarsInfoListView, showdisabled:=True)

    End Sub

    ''' <summary>
    ''' Logs into the AADE E9 portal with the form's Taxisnet credentials, gathers the properties of
    ''' table 1 and lets the user choose one to fill the residence fields.
    ''' </summary>
    Private Sub SeleniumOps_E9Properties()
        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Δεν έχουν συμπληρωθεί κωδικοί Taxisnet.", vbCritical, Title:="Ελλειπή στοιχεία")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Caps Lock is turned off before keystrokes are simulated, so SendKeys types the
        ' credentials in the intended case.
        DisableCapsLock()

        Dim options As New ChromeOptions()
        options.BinaryLocation = ChromeEXEPath
        Dim service As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        service.HideCommandPromptWindow = True
        options.AddArgument("--start-maximized")
        options.AddUserProfilePreference("credentials_enable_service", False)
        options.AddUserProfilePreference("profile.password_manager_enabled", False)
        options.AddUserProfilePreference("autofill.profile_enabled", False)
        options.AddUserProfilePreference("autofill.credit_card_enabled", False)
        options.AddArgument("--disable-notifications")
        options.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)

        ' Used only in this procedure: the enable-automation switch is left out and the automation
        ' extension option is turned off.
        options.AddExcludedArgument("enable-automation")
        options.AddAdditionalOption("useAutomationExtension", False)

        Dim driver As IWebDriver = New ChromeDriver(service, options)
        ' This single wait is shared by the page-load check and both element waits. Each use polls
        ' for up to 10 seconds.
        Dim wait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))
        Try
            driver.Navigate().GoToUrl("https://www1.aade.gr/etak/")
            ' Blocks until document.readyState reports complete. A timeout or navigation error
            ' closes the browser and ends the procedure.
            wait.Until(Function(d) CType(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Πρόβλημα κατά την άντληση στοιχείων. Η διαδικασία θα διακοπεί.", vbCritical, Title:="Λάθος")
            Exit Sub
        End Try

        ' The credentials are typed as OS keystrokes into whichever window has focus. This relies
        ' on the new Chrome window being in front, with the username field focused, so that TAB
        ' moves to the password field and ENTER submits. Each value first passes through
        ' GetPassWithoutSpecialChars, because SendKeys gives special meaning to characters such as
        ' + ^ % ~ and braces.
        SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
        SendKeys.Send("{TAB}")
        SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisPasswordTextBox.Text))
        SendKeys.Send("{ENTER}")

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        Try
            ' The lambda returns Nothing while the cbEnter button is absent, hidden or disabled,
            ' so Until keeps polling. It returns the element once the button is clickable. A
            ' timeout lands in the Catch, which aborts the procedure.
            Dim button = wait.Until(Function(d)
                                        Try
                                            Dim el = d.FindElement(By.XPath("//button[contains(@id,'cbEnter')]"))
                                            If el.Displayed AndAlso el.Enabled Then
                                                Return el
                                            Else
                                                Return Nothing
                                            End If
                                        Catch
                                            Return Nothing
                                        End Try
                                    End Function)
            button.Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Πρόβλημα κατά την άντληση στοιχείων. Η διαδικασία θα διακοπεί.", vbCritical, Title:="Λάθος")
            Exit Sub
        End Try

        ' Any element matching this selector is treated as the registry-blocked case that the
        ' message describes, and the run stops.
        Dim errorDivs = driver.FindElements(By.CssSelector("div.x18e"))
        If errorDivs.Count > 0 Then
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Για τον συγκεκριμένο Α.Φ.Μ. έχει δηλωθεί θάνατος στο μητρώο. Δεν μπορεί να γίνει άντληση στοιχείων. Η διαδικασία θα διακοπεί", vbCritical, Title:="Μη πρόσβαση στο υποσύστημα Ε9")
            Exit Sub
        End If

        Try
            ' Optional step: the button to enter with one's own AFM appears only for some
            ' accounts, so its absence is ignored.
            driver.FindElement(By.XPath("//button[contains(text(),'Θέλω να μπω με τον Α.Φ.Μ. μου')]")).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
        End Try

        Try
            ' Tries next year's entry first and falls back to the current year. For example, in
            ' 2025 it selects 2026 if that year is listed, and otherwise 2025. SelectByText throws
            ' when the text is not an option, which triggers the fallback.
            Dim dropdownYearElement As IWebElement = driver.FindElement(By.XPath("//select[contains(@id,'yearSelect')]"))
            Dim selectYearElement As New SelectElement(dropdownYearElement)
            selectYearElement.SelectByText(CStr(Date.Now.Year + 1))
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Catch ex As Exception
            Try
                Dim dropdownYearElement As IWebElement = driver.FindElement(By.XPath("//select[contains(@id,'yearSelect')]"))
                Dim selectYearElement As New SelectElement(dropdownYearElement)
                selectYearElement.SelectByText(CStr(Date.Now.Year))
            Catch
                driver.Quit()
                Me.Cursor = Cursors.Default
                MsgBox("Πρόβλημα κατά την άντληση στοιχείων. Η διαδικασία θα διακοπεί.", vbCritical, Title:="Λάθος")
                Exit Sub
            End Try
        End Try

        Dim PeriousiakiKatastasiButton As IWebElement = wait.Until(Function(d)
                                                                       Try
                                                                           Dim el = d.FindElement(By.XPath("//a[contains(@id,'estatesAndLandsTab') and contains(text(),'Περιουσιακή Κατάσταση')]"))
                                                                           If el.Displayed AndAlso el.Enabled Then
                                                                               Return el
                                                                           Else
                                                                               Return Nothing
                                                                           End If
                                                                       Catch
                                                                           Return Nothing
                                                                       End Try
                                                                   End Function)

        Dim js As IJavaScriptExecutor
        Try
            js = CType(driver, IJavaScriptExecutor)
            ' The tab is clicked through JavaScript instead of a native click, so the click is
            ' dispatched even if another element overlaps the tab.
            js.ExecuteScript("arguments[0].click();", PeriousiakiKatastasiButton)
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 1000)
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Πρόβλημα κατά την άντληση στοιχείων. Η διαδικασία θα διακοπεί.", vbCritical, Title:="Λάθος")
            Exit Sub
        End Try

        ' The list is emptied first, so rows from an earlier run never mix with this one.
        E9_P1PropertiesInfo.Clear()

        ' The row count only drives the loop. Each cell is then found by an id built from the row
        ' index i.
        Dim dataRows = driver.FindElements(By.CssSelector("table.x17f tbody tr"))

        For i As Integer = 0 To dataRows.Count - 1
            Dim js2 As IJavaScriptExecutor = CType(driver, IJavaScriptExecutor)

            Dim NewData As New DataE9_P1Properties
            With NewData
                ' A row is added only when every lookup and conversion succeeds. A row missing any
                ' cell is skipped silently.
                Try
                    .ATAK = driver.FindElement(By.Id($"pt1:r1:1:t2:{i}:c13")).Text.Trim
                    .KAEK = driver.FindElement(By.Id($"pt1:r1:1:t2:{i}:c43")).Text.Trim
                    .Dimos = driver.FindElement(By.Id($"pt1:r1:1:t2:{i}:c30")).Text.Trim
                    .Diefthinsi = driver.FindElement(By.Id($"pt1:r1:1:t2:{i}:c14")).Text.Trim
                    .TK = driver.FindElement(By.Id($"pt1:r1:1:t2:{i}:c29")).Text.Trim

                    ' The script returns an empty string when the size cell is missing. CDec then
                    ' throws on it, so that row is skipped too.
                    .Size = CDec(CStr(js2.ExecuteScript($"
    var el = document.getElementById('pt1:r1:1:t2:{i}:c23');
    return el ? el.innerText.trim() : '';")))

                    ' The supply number is taken as is, so an empty value is kept and does not
                    ' drop the row.
                    .ArithosParoxis = CStr(js2.ExecuteScript($"
    var el = document.getElementById('pt1:r1:1:t2:{i}:c69');
    return el ? el.innerText.trim() : '';"))

                    E9_P1PropertiesInfo.Add(NewData)


                Catch ex As Exception
                End Try
            End With
        Next
        ' The browser closes before the dialog opens, so the dialog below relies only on
        ' E9_P1PropertiesInfo.
        driver.Quit()

        If E9_P1PropertiesInfo.Count = 0 Then
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν κατοικίες στον πίνακα 1 του εντύπου Ε9", vbInformation, Title:="Καμία κατοικία")
            Exit Sub
        End If

        ' Opens SelectFromList on tab index 4, with one list entry per collected property.
        With SelectFromList
            .ClearAll()
            .E9P1Properties_TabPage.Enabled = True
            .SelectTabControl.SelectedIndex = 4
            ' BeginUpdate and EndUpdate batch the inserts, so the list view redraws only once.
            .E9P1PropertiesListView.BeginUpdate()
            .E9P1PropertiesListView.Items.Clear()
            For i As Integer = 0 To E9_P1PropertiesInfo.Count - 1
                Dim NewItem As New ListViewItem
                With NewItem
                    ' The item text is the row's index in E9_P1PropertiesInfo. The selected item's
                    ' text is converted back to that index below.
                    .Text = CStr(i)
                    .SubItems.Add(E9_P1PropertiesInfo(i).Diefthinsi)
                    .SubItems.Add(E9_P1PropertiesInfo(i).TK)
                    .SubItems.Add(E9_P1PropertiesInfo(i).Dimos)
                    .SubItems.Add(CStr(E9_P1PropertiesInfo(i).Size))
                End With
                .E9P1PropertiesListView.Items.Add(NewItem)
            Next
            .E9P1PropertiesListView.EndUpdate()
            If .ShowDialog() = DialogResult.OK Then
                UserMineInfo_ATAKTextBox.Text = E9_P1PropertiesInfo(.E9P1PropertiesListView.SelectedItems(0).Text).ATAK
                UserMineInfo_KAEKTextBox.Text = E9_P1PropertiesInfo(.E9P1PropertiesListView.SelectedItems(0).Text).KAEK
                Dim Diefthinsi As String = E9_P1PropertiesInfo(.E9P1PropertiesListView.SelectedItems(0).Text).Diefthinsi
                ' Splits a trailing house number from the street. For example, "ΠΑΝΕΠΙΣΤΗΜΙΟΥ 25Α"
                ' gives street "ΠΑΝΕΠΙΣΤΗΜΙΟΥ" and number "25Α". An address with no trailing
                ' number goes whole into the street field.
                Dim match As Match = Regex.Match(Diefthinsi, "^(.*?)[ ]+(\d+\w*)$")
                If match.Success Then
                    UserEdit_Fields.FillNewField("UserKatoikiaOdosTextBox", match.Groups(1).Value.Trim())
                    UserEdit_Fields.FillNewField("UserKatoikiaArithmosTextBox", match.Groups(2).Value.Trim())
                Else
                    UserEdit_Fields.FillNewField("UserKatoikiaOdosTextBox", E9_P1PropertiesInfo(.E9P1PropertiesListView.SelectedItems(0).Text).Diefthinsi)
                End If
                UserEdit_Fields.FillNewField("UserKatoikiaPerioxiTextBox", E9_P1PropertiesInfo(.E9P1PropertiesListView.SelectedItems(0).Text).Dimos)
                UserEdit_Fields.FillNewField("UserKatoikiaTKTextBox", E9_P1PropertiesInfo(.E9P1PropertiesListView.SelectedItems(0).Text).TK)
                UserEdit_Fields.FillNewField("UserElectricityNumberTextBox", E9_P1PropertiesInfo(.E9P1PropertiesListView.SelectedItems(0).Text).ArithosParoxis)
                UserEdit_Fields.FillNewField("UserHomeSizeNumericUpDown", CStr(E9_P1PropertiesInfo(.E9P1PropertiesListView.SelectedItems(0).Text).Size))
            End If
        End With
        ' The cursor is restored whether the dialog was confirmed or cancelled.
        Me.Cursor = Cursors.Default

    End Sub

End Class
