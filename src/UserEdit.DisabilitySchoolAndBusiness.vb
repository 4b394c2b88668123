' Fills parts of the user edit form from outside sources. A Selenium-driven Chrome session logs in
' with the user's TaxisNet credentials to read a disability certification and a child's school
' attendance record from government portals. A SOAP call to the AADE registry service reads
' business details and activity codes for the entered AFM. The two Selenium routines here share
' one pattern: validate form fields, disable the form, build ChromeOptions, walk the pages with
' fixed sleeps between clicks, copy scraped values into controls or the child record, then quit
' the driver. The business lookup attaches a security header through an OperationContextScope and
' releases the scope and client in Finally.
Imports System.Collections.ObjectModel
Imports System.Net.Security
Imports System.Runtime.InteropServices
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports ClosedXML.Excel
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Partial Public Class UserEdit
    Inherits Form

    ''' <summary>
    ''' Reads the first row of the certifications grid after a TaxisNet login and an AMKA step, then
    ''' fills the disability level, the from/to dates and the active flag. Both TaxisNet fields and
    ''' the AMKA must be filled before any browser is started.
    ''' </summary>
    Private Sub SeleniumOps_GovGRDisabilityInfo()
        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Δεν έχουν συμπληρωθεί κωδικοί Taxisnet.", vbCritical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        If UserAMKATextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται ΑΜΚΑ.", vbCritical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        '-----------------------
        DisableCapsLock()
        ' The form stays disabled while the browser runs, so the user cannot edit the fields this
        ' routine is about to overwrite.
        Enabled = False

        Dim ChromeOptions_Obj As New ChromeOptions
        ChromeOptions_Obj.BinaryLocation = ChromeEXEPath
        Dim ChromeService_Obj As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        ChromeService_Obj.HideCommandPromptWindow = True

        ' The browser is only shown when the admin menu option is ticked; otherwise it runs
        ' headless.
        If MainWindow.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.Checked = False Then
            ChromeOptions_Obj.AddArgument("--headless") ' Enable headless mode
        Else
            ChromeOptions_Obj.AddArgument("--start-maximized") ' Maximize the browser window
        End If
        ChromeOptions_Obj.AddArgument("--disable-gpu") ' Disable GPU acceleration (optional)
        ' A fixed 1920x1080 window gives headless mode a desktop-sized layout, so the same
        ' elements are rendered as in the visible case.
        ChromeOptions_Obj.AddArgument("--window-size=1920,1080")
        ' These profile preferences turn off the password manager and autofill, so saved entries
        ' cannot mix with the values typed in below.
        ChromeOptions_Obj.AddUserProfilePreference("credentials_enable_service", False)
        ChromeOptions_Obj.AddUserProfilePreference("profile.password_manager_enabled", False)
        ChromeOptions_Obj.AddUserProfilePreference("autofill.profile_enabled", False)
        ChromeOptions_Obj.AddUserProfilePreference("autofill.credit_card_enabled", False)
        ChromeOptions_Obj.AddArgument("--disable-notifications")
        ' The value 2 blocks notification prompts at the profile level, in addition to the
        ' --disable-notifications switch.
        ChromeOptions_Obj.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        ChromeOptions_Obj.AddExcludedArgument("enable-automation") ' Excludes the "enable-automation" switch
        ChromeOptions_Obj.AddAdditionalOption("useAutomationExtension", False) ' Disables the automation extension

        Dim chromeDriver As IWebDriver = New ChromeDriver(ChromeService_Obj, ChromeOptions_Obj)
        Dim jsDriver As IJavaScriptExecutor = CType(chromeDriver, IJavaScriptExecutor)
        ' This 10-second WebDriverWait is used only once, for the initial page load. Every later
        ' step relies on fixed Thread.Sleep pauses.
        Dim DriverWait As WebDriverWait = New WebDriverWait(chromeDriver, TimeSpan.FromSeconds(10.0))

        chromeDriver.Navigate().GoToUrl("https://mitroo.epan.gov.gr/")

        ' CancelAll is checked between steps. When it is set, the browser is quit and the routine
        ' stops before the next page action.
        If CancelAll = True Then
            chromeDriver.Quit()
            Exit Sub
        End If

        Try

            ' Waits up to 10 seconds for document.readyState to report "complete". This wait sits
            ' inside the Try, so a timeout is handled by the Catch below.
            DriverWait.Until(Function(d As IWebDriver)
                                 Return (CType(d, IJavaScriptExecutor)).ExecuteScript("return document.readyState").ToString() = "complete"
                             End Function)

            Dim btnLoginTaxis As IWebElement = chromeDriver.FindElement(By.XPath("//h5[contains(text(),'Είσοδος με κωδικούς TaxisNet')]"))
            btnLoginTaxis.Click()

            If CancelAll = True Then
                chromeDriver.Quit()
                Exit Sub
            End If

            ' CommandsSettings_SeleniumWaitTime is in milliseconds, because Thread.Sleep takes
            ' milliseconds. It is a fixed pause, not a wait for a condition, so a slower page
            ' makes the next FindElement throw into the Catch.
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            Dim tbUsername As IWebElement = chromeDriver.FindElement(By.Id("j_username"))
            ' The username goes through GetPassWithoutSpecialChars before typing, while the
            ' password below is sent as entered.
            tbUsername.SendKeys(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))

            Dim javaScriptPassword As String = "arguments[0].value = arguments[1];"
            ' The password is assigned straight to the field's value property through JavaScript
            ' rather than typed. The text reaches the field unchanged and no key events fire.
            jsDriver.ExecuteScript(javaScriptPassword, chromeDriver.FindElement(By.Name("j_password")), UserTaxisPasswordTextBox.Text)

            If CancelAll = True Then
                chromeDriver.Quit()
                Exit Sub
            End If

            Dim btnSubmit As IWebElement = chromeDriver.FindElement(By.Id("btn-login-submit"))
            btnSubmit.Click()

            If CancelAll = True Then
                chromeDriver.Quit()
                Exit Sub
            End If

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            ' After login, the consent page is confirmed with its send button before the AMKA form
            ' appears.
            chromeDriver.FindElement(By.XPath("//button[contains(text(),'Αποστολή')]")).Click()

            If CancelAll = True Then
                chromeDriver.Quit()
                Exit Sub
            End If

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            Dim txtBoxAMKA As IWebElement = chromeDriver.FindElement(By.XPath("//input[@formcontrolname='amka']"))
            txtBoxAMKA.SendKeys(UserAMKATextBox.Text)

            chromeDriver.FindElement(By.XPath("//button[.//span[contains(text(),'Είσοδος')]]")).Click()

            If CancelAll = True Then
                chromeDriver.Quit()
                Exit Sub
            End If

            ' This step adds 2000 ms on top of the configured wait, because the post-AMKA page is
            ' given extra time to load.
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 2000)

            ' FindElements returns an empty collection instead of throwing when nothing matches,
            ' so Count > 0 tests whether the no-certification message is on the page.
            Dim SomethingIsRong As Boolean = chromeDriver.FindElements(By.XPath("//*[contains(text(),'Δεν βρέθηκε ψηφιοποιημένη πιστοποίηση αναπηρίας')]")).Count > 0

            If SomethingIsRong = True Then
                Wait.CloseWait()
                MsgBox("Δεν βρέθηκε ψηφιοποιημένη πιστοποίηση αναπηρίας.", vbInformation, "Χωρίς πιστοποίηση ΚΕΠΑ")
                chromeDriver.Quit()
                Exit Sub
            End If

            chromeDriver.FindElement(By.XPath("//span[contains(text(),'Στοιχεία Πιστοποιήσεων')]")).Click()

            If CancelAll = True Then
                chromeDriver.Quit()
                Exit Sub
            End If

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 2000)

            ' Locate the first row of the table
            Dim table As IWebElement = chromeDriver.FindElement(By.XPath("//div[contains(@class,'k-grid-content')]//tbody/tr"))

            ' Get cells in the row
            Dim cells As ReadOnlyCollection(Of IWebElement) = table.FindElements(By.TagName("td"))

            ' Cells are zero-based, so indexes 2, 4, 5 and 6 are the third, fifth, sixth and
            ' seventh columns. A level shown as "67%" becomes "67" here.
            Dim CertLevel As String = cells(2).Text.Replace("%", "")
            Dim CertStartDate As String = cells(4).Text
            Dim CertEndDate As String = cells(5).Text
            Dim CertStatus As String = cells(6).Text

            ' The conversion turns "67" into 67. Non-numeric text, or a value outside the
            ' NumericUpDown range, throws and ends in the Catch message.
            UserDisabilityLevelNumericUpDown.Value = CType(CertLevel, Integer)

            FillDateValueOrBlank(GetDateValueFromString(CertStartDate), UserDisabilityFromDateTimePicker)
            FillDateValueOrBlank(GetDateValueFromString(CertEndDate), UserDisabilityToDateTimePicker)

            ' Only the exact status text "Ενεργή" (active) ticks the box; any other status clears
            ' it.
            Select Case CertStatus
                Case "Ενεργή"
                    UserDisabilityActiveCheckBox.Checked = True
                Case Else
                    UserDisabilityActiveCheckBox.Checked = False
            End Select

        Catch ex As Exception
            Wait.CloseWait()
            MsgBox("Πρόβλημα κατά την άντληση των στοιχείων.", vbCritical, "Λάθος")
        End Try

        ' Reached both after success and after a caught failure, so the driver is quit in either
        ' case.
        chromeDriver.Quit()

    End Sub
    ''' <summary>
    ''' Fills the selected child's school name, year, class and registry number from the school
    ''' attendance certificate flow on the gov.gr declarations portal. The browser always runs
    ''' visibly here, so the user can finish by hand if a step fails.
    ''' </summary>
    Private Sub SeleniumOps_Child_GovFoitisi()

        If UserChildrenInfoListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Δεν έχουν συμπληρωθεί κωδικοί Taxisnet.", vbCritical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        ' The first selected item's text must be numeric. It becomes the key used to read the
        ' child's data from ChildrenInfo.
        Dim ChildIndex As Integer = CType(UserChildrenInfoListView.SelectedItems(0).Text, Integer)

        Dim DataChildNow As DataChildren = ChildrenInfo(ChildIndex)

        If DataChildNow.Surname = "" Or DataChildNow.Firstname = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται το ονοματεπώνυμο του παιδιού.", vbCritical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        ' A gender of -1 means not set. The portal asks for gender later in the flow, so the
        ' routine stops here rather than failing midway.
        If DataChildNow.Gender = -1 Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται το γένος του παιδιού.", vbCritical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        '-----------------------
        Me.Cursor = Cursors.WaitCursor
        DisableCapsLock()
        Enabled = False


        Dim ChromeOptions_Obj As New ChromeOptions
        ChromeOptions_Obj.BinaryLocation = ChromeEXEPath
        Dim ChromeService_Obj As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        ChromeService_Obj.HideCommandPromptWindow = True

        ChromeOptions_Obj.AddArgument("--start-maximized") ' This argument maximizes the browser window
        ChromeOptions_Obj.AddUserProfilePreference("credentials_enable_service", False)
        ChromeOptions_Obj.AddUserProfilePreference("profile.password_manager_enabled", False)
        ChromeOptions_Obj.AddUserProfilePreference("autofill.profile_enabled", False)
        ChromeOptions_Obj.AddUserProfilePreference("autofill.credit_card_enabled", False)
        ChromeOptions_Obj.AddArgument("--disable-notifications")
        ChromeOptions_Obj.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        ChromeOptions_Obj.AddExcludedArgument("enable-automation") ' Excludes the "enable-automation" switch
        ChromeOptions_Obj.AddAdditionalOption("useAutomationExtension", False) ' Disables the automation extension

        Dim chromeDriver As IWebDriver = New ChromeDriver(ChromeService_Obj, ChromeOptions_Obj)
        Dim jsDriver As IJavaScriptExecutor = CType(chromeDriver, IJavaScriptExecutor)

        ' Opens the create page of the attendance certificate template directly. The portal then
        ' redirects through its own login choices.
        chromeDriver.Navigate().GoToUrl("https://dilosi.services.gov.gr/templates/VEVAIOSI-FOITISIS/create")

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        Try

            Dim btnContinue As IWebElement

            btnContinue = chromeDriver.FindElement(By.XPath("//button[contains(text(),'Συνέχεια')]"))
            btnContinue.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            ' The button containing ΓΓΠΣΨΔ selects TaxisNet as the login provider, which leads to
            ' the same j_username/j_password form as the disability flow.
            Dim btnGGPSD As IWebElement = chromeDriver.FindElement(By.XPath("//button[contains(., 'ΓΓΠΣΨΔ')]"))
            btnGGPSD.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            Dim tbUsername As IWebElement = chromeDriver.FindElement(By.Id("j_username"))
            tbUsername.SendKeys(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))

            Dim javaScriptPassword As String = "arguments[0].value = arguments[1];"
            jsDriver.ExecuteScript(javaScriptPassword, chromeDriver.FindElement(By.Name("j_password")), UserTaxisPasswordTextBox.Text)

            Dim btnSubmit As IWebElement = chromeDriver.FindElement(By.Id("btn-login-submit"))
            btnSubmit.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            ' Each page is scrolled to the bottom and given one second before its button is
            ' clicked, so the button is in view.
            jsDriver.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
            Threading.Thread.Sleep(1000)
            btnContinue = chromeDriver.FindElement(By.XPath("//button[contains(text(),'Αποστολή')]"))
            btnContinue.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            jsDriver.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
            Threading.Thread.Sleep(1000)
            btnContinue = chromeDriver.FindElement(By.XPath("//button[contains(text(),'Συνέχεια')]"))
            btnContinue.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            jsDriver.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
            Threading.Thread.Sleep(1000)
            btnContinue = chromeDriver.FindElement(By.XPath("//button[contains(text(),'Συνέχεια')]"))
            btnContinue.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            jsDriver.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
            Threading.Thread.Sleep(1000)

            ' The radio with value 'child' makes the certificate apply to a child rather than to
            ' the logged-in user.
            Dim radioButton As IWebElement = chromeDriver.FindElement(By.CssSelector("input.ds-radios__input[value='child']"))
            radioButton.Click()

            btnContinue = chromeDriver.FindElement(By.XPath("//button[contains(text(),'Συνέχεια')]"))
            btnContinue.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            jsDriver.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
            Threading.Thread.Sleep(1000)

            Dim ChildName As String = DataChildNow.Firstname + " " + DataChildNow.Surname

            ' The label must contain the name exactly as "Firstname Surname", in that order and
            ' spelling, or FindElement throws.
            Dim labelElement As IWebElement = chromeDriver.FindElement(By.XPath("//label[contains(text(),'" & ChildName & "')]"))
            labelElement.Click()

            btnContinue = chromeDriver.FindElement(By.XPath("//button[contains(text(),'Συνέχεια')]"))
            btnContinue.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            jsDriver.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
            Threading.Thread.Sleep(1000)

            ' Gender 0 clicks the male label and 1 clicks the female label. Any other value clicks
            ' nothing, and the page is then submitted as it is.
            Select Case DataChildNow.Gender
                Case 0 'Arren
                    Dim radioButtonChildGender As IWebElement = chromeDriver.FindElement(By.XPath("//label[contains(text(),'Άρρεν')]"))
                    radioButtonChildGender.Click()
                Case 1 'Thilu
                    Dim radioButtonChildGender As IWebElement = chromeDriver.FindElement(By.XPath("//label[contains(text(),'Θήλυ')]"))
                    radioButtonChildGender.Click()
            End Select


            btnContinue = chromeDriver.FindElement(By.XPath("//button[contains(text(),'Συνέχεια')]"))
            btnContinue.Click()

            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            ' Each result is requested from GetFoitisiInfo by its Greek field label: school name,
            ' school year, current class, pupil registry number, and the education directorate the
            ' school belongs to.
            Dim SchoolNameRet As String = GetFoitisiInfo(chromeDriver, "Όνομα Σχολείου Φοίτησης")
            Dim SchoolYearRet As String = GetFoitisiInfo(chromeDriver, "Σχολικό έτος")
            Dim SchoolClassRet As String = GetFoitisiInfo(chromeDriver, "Τάξη Εγγραφής στο τρέχον σχολικό έτος")
            Dim SchoolIDRet As String = GetFoitisiInfo(chromeDriver, "Αριθμός Μητρώου (ΑΜ) του μαθητή στο σχολείο")
            Dim SchoolEkpedefsiNoRet As String = GetFoitisiInfo(chromeDriver, "Διεύθυνση Εκπαίδευσης όπου υπάγεται το σχολείο")

            Dim SchoolNameFinal As String = DataChildNow.SchoolName
            Dim SchoolNewIndex As String = ""

            ' The old school name keeps a numeric prefix. For "3-Old School", the split gives
            ' ["3", "Old School"], so "3-" is kept and the new value becomes "3-" & new name & "
            ' [" & directorate & "]". A name without "-" or with a non-numeric first part gets no
            ' prefix.
            Dim SplittedText As String() = Split(SchoolNameFinal, "-")

            If SplittedText.Length > 1 Then
                If IsNumeric(SplittedText(0)) Then
                    SchoolNewIndex = SplittedText(0) + "-"
                End If
            End If

            SchoolNewIndex &= SchoolNameRet & " [" & SchoolEkpedefsiNoRet & "]"

            DataChildNow.SchoolName = SchoolNewIndex
            DataChildNow.SchoolYear = SchoolYearRet
            DataChildNow.SchoolClass = SchoolClassRet
            DataChildNow.SchoolID = SchoolIDRet

        Catch ex As Exception
            Enabled = True
            Cursor = Cursors.Default
            ' On failure, the user chooses whether the browser stays open. Answering No quits it;
            ' Yes leaves Chrome running. Either way, Exit Sub skips the list refresh below.
            If MsgBox("Η διαδικασία απέτυχε. Θέλετε να παραμείνει ενεργός ο browser ώστε να αντλήσετε τα στοιχεία χειροκίνητα;", vbQuestion + vbYesNo, "Λάθος") = vbNo Then
                chromeDriver.Quit()
            End If
            Exit Sub
        End Try

        Enabled = True
        Cursor = Cursors.Default
        '-----------------------

        chromeDriver.Quit()
        ' The children list is rebuilt from the AFM so that it shows the updated school fields.
        FillChildrenListView(UserAFMTextBox.Text, UserChildrenInfoListView)
    End Sub
    ''' <summary>
    ''' Looks up the business record and activity codes for the entered AFM through the AADE
    ''' registry web service, then overwrites the business fields and the activity code list on the
    ''' form.
    ''' </summary>
    Private Sub UserWorkSelf_AADEBusinessInfoToolStripButton_Click(sender As Object, e As EventArgs) Handles UserWorkSelf_AADEBusinessInfoToolStripButton.Click
        If UserAFMTextBox.Text = "" Or Not CheckAFM(UserAFMTextBox.Text) Then MsgBox("Κενό ή λανθασμένο ΑΦΜ. Για την άντληση των στοιχείων επιχείρησης θα πρέπει να συμπληρωθεί σωστός ΑΦΜ.", vbCritical, "Λάθος ΑΦΜ") : Exit Sub
        ' The service credentials come from the application settings in encrypted form and are
        ' decrypted only when the header is built below.
        If CommandsSettings_AADEBI_Username = "" Or CommandsSettings_AADEBI_Password = "" Then MsgBox("Δεν έχουν συμπληρωθεί οι ειδικοί κωδικοί για τη δυνατότητα άντλησης των στοιχείων. Παρακαλώ συμπληρώστε τα στοιχεία στις Ρυθμίσεις της εφαρμογής.", vbCritical, "Κενά στοιχεία πρόσβασης") : Exit Sub

        ' Confirmation is asked only when a street or any activity code row is already filled,
        ' since those are what get replaced.
        If UserEpagelmaOdosTextBox.Text <> "" Or UserWorkSelf_KADListView.Items.Count > 0 Then
            If MsgBox("Τα συμπληρωμένα στοιχεία επιχείρησης και ΚΑΔ θα αντικατασταθούν. Θέλετε να συνεχίσετε;", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbNo Then Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Dim myServiceClient = New MyTaxFriend5.AADE_BI.RgWsPublic2Service_InterfaceClient
        ' The scope makes OperationContext.Current refer to this client's channel. It has to exist
        ' before the header is added below, and it stays open until Finally.
        Dim _operationScope = New OperationContextScope(myServiceClient.InnerChannel)
        Try

        Dim WsSecurityHeader_Obj As New WsSecurityHeader With {.Username = MyTaxFriendModule.DecryptMe(CommandsSettings_AADEBI_Username), .Password = MyTaxFriendModule.DecryptMe(CommandsSettings_AADEBI_Password)}

        OperationContext.Current.OutgoingMessageHeaders.Add(WsSecurityHeader_Obj)

        Dim RequestType = New MyTaxFriend5.AADE_BI.rgWsPublic2AfmMethodRequestType
        ' The lookup is for the form's AFM as of today. The caller AFM is sent empty.
        Dim InputRec = New MyTaxFriend5.AADE_BI.rg_ws_public2_input_rtType With {.afm_called_by = "", .afm_called_for = UserAFMTextBox.Text, .as_on_date = DateTime.Today}

        RequestType.INPUT_REC = InputRec

        Dim res As MyTaxFriend5.AADE_BI.rgWsPublic2AfmMethodResponseType = myServiceClient.rgWsPublic2AfmMethod(RequestType)
        Dim bsRec As MyTaxFriend5.AADE_BI.rg_ws_public2_basic_rtType = res.result.rg_ws_public2_result_rtType.basic_rec
        Dim ActivitiesRec As MyTaxFriend5.AADE_BI.rg_ws_public2_firm_act_rtType() = res.result.rg_ws_public2_result_rtType.firm_act_tab

        ' An empty AFM in the basic record is treated as no business found. The form is left
        ' untouched and Finally still closes the client.
        If bsRec.afm = "" Or bsRec.afm Is Nothing Then
            MsgBox("Δεν βρέθηκαν πληροφορίες επιχείρησης για αυτό τον ΑΦΜ", vbCritical, "Δεν αντλήθηκαν πληροφορίες")
            Cursor = Cursors.Default
            Exit Sub
        End If

        UserEpagelmaOdosTextBox.Text = bsRec.postal_address
        UserEpagelmaArithmosTextBox.Text = bsRec.postal_address_no
        UserEpagelmaPerioxiTextBox.Text = bsRec.postal_area_description
        UserEpagelmaPoliTextBox.Text = bsRec.postal_area_description
        UserEpagelmaTKTextBox.Text = bsRec.postal_zip_code
        UserEpagelmaEnarxiDateTimePicker.Value = bsRec.regist_date.Value

        Try

            ' stop_date has no value for a business that is still active. Reading .Value then
            ' throws, and the Catch resets the picker to blank.
            UserEpagelmaDiakopiDateTimePicker.Value = bsRec.stop_date.Value

        Catch ex As Exception
            FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpagelmaDiakopiDateTimePicker)
        End Try

        ' The registered name replaces the surname field only when the record is flagged as not a
        ' natural person (a legal entity).
        If bsRec.i_ni_flag_descr = "ΜΗ ΦΠ" Then 'Νομικό Πρόσωπο
            UserEponimoTextBox.Text = bsRec.onomasia
        End If

        ' The distinctive title, legal status and VAT choice below are only written when the
        ' service returns a value, so existing entries survive empty fields.
        If bsRec.commer_title <> "" Then
            UserEpagelmaTitleTextBox.Text = bsRec.commer_title 'Διακριτικός Τίτλος
        End If

        ' The tax office is shown as its code and description joined by " - ".
        UserEpagelmaDOYTextBox.Text = bsRec.doy & " - " & bsRec.doy_descr

        If bsRec.legal_status_descr <> "" Then
            UserEpagelmaNomikoDescrTextBox.Text = bsRec.legal_status_descr
        End If

        ' "Y" selects index 0 and "N" selects index 1. Any other flag leaves the combo box as it
        ' was.
        Select Case bsRec.normal_vat_system_flag
            Case "Y" 'Receipt
                UserEpagelmaFPAComboBox.SelectedIndex = 0 'FPA_Yes
            Case "N" 'Normal
                UserEpagelmaFPAComboBox.SelectedIndex = 1 'FPA_Normal
        End Select

        Try

            If Not ActivitiesRec Is Nothing Then
                If ActivitiesRec.Length > 0 Then
                    With UserWorkSelf_KADListView
                        .BeginUpdate()
                        .Items.Clear()

                        ' Each activity becomes one row: code, description, kind description and
                        ' an empty fourth column.
                        For i As Integer = 0 To ActivitiesRec.Length - 1
                            Dim newKAD As New ListViewItem
                            newKAD.Text = ActivitiesRec(i).firm_act_code.Value
                            newKAD.SubItems.Add(ActivitiesRec(i).firm_act_descr)
                            newKAD.SubItems.Add(ActivitiesRec(i).firm_act_kind_descr)
                            newKAD.SubItems.Add("")

                            .Items.Add(newKAD)

                            ' The activity of kind 1 also fills the profession description field.
                            ' If several rows have kind 1, the last one wins.
                            If ActivitiesRec(i).firm_act_kind = 1 Then
                                UserEpagelmaPerigrafiTextBox.Text = ActivitiesRec(i).firm_act_descr
                            End If

                        Next

                        .EndUpdate()
                    End With
                End If
            End If

        Catch ex As Exception
        End Try

        ' Reached only after a record was found, so an empty lookup does not mark the form as
        ' changed.
        HasChanges = True

        Cursor = Cursors.Default
        Finally
            _operationScope.Dispose()
            ' A faulted WCF client cannot be closed without throwing, so it is aborted instead.
            ' Otherwise Close ends the channel normally.
            If myServiceClient.State = CommunicationState.Faulted Then myServiceClient.Abort() Else myServiceClient.Close()
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Index -1 clears the VAT selection so that no option is shown.
    ''' </summary>
    Private Sub ClearFPAActiveButton_Click(sender As Object, e As EventArgs) Handles ClearFPAActiveButton.Click
        UserEpagelmaFPAComboBox.SelectedIndex = -1
    End Sub
    Private Sub MineClearToolStripButton_Click(sender As Object, e As EventArgs) Handles MineClearToolStripButton.Click
        UserMineInfo_ATAKTextBox.Text = ""
        UserMineInfo_KAEKTextBox.Text = ""
    End Sub
    ''' <summary>
    ''' Prepares the field comparison dialog, runs the E9 property scrape into it, marks and
    ''' compares the differing rows, then shows it. Only an OK result copies the new values back
    ''' into the form.
    ''' </summary>
    Private Sub MineGetE9PropertiesToolStripButton_Click(sender As Object, e As EventArgs) Handles MineGetE9PropertiesToolStripButton.Click
        UserEdit_Fields.ClearlAll("home")
        FillOldFieldsToUserEditFieldsListview()

        SeleniumOps_E9Properties()

        UserEdit_Fields.ColorizeListview()
        UserEdit_Fields.CheckDiffItems()

        If UserEdit_Fields.ShowDialog = DialogResult.OK Then
            FillNewFieldsFromUserEditFieldsListview()
        End If

        ' HasChanges is set whether or not the dialog was accepted.
        HasChanges = True
        Focus()
    End Sub
    Private Sub ClearDeathDateButton_Click(sender As Object, e As EventArgs) Handles ClearDeathDateButton.Click
        ' 1900-01-01 is the value FillDateValueOrBlank is given throughout this form to show a
        ' date picker as blank.
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaThanatouDateTimePicker)
    End Sub
    ''' <summary>
    ''' While the box is ticked, the death date picker and its clear button are disabled, and the
    ''' date is blanked so no death date remains set.
    ''' </summary>
    Private Sub UserDisabledCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UserDisabledCheckBox.CheckedChanged
        With UserDisabledCheckBox
            UserHmerominiaThanatouDateTimePicker.Enabled = Not .Checked
            ClearDeathDateButton.Enabled = Not .Checked
            If .Checked = True Then FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaThanatouDateTimePicker)
        End With
    End Sub
End Class
