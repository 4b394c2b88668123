' Two form routines drive Chrome through Selenium to sign in to a web portal with the user's
' Taxisnet credentials and AMKA, then copy application details into this form's controls. Both
' keep the same order: validate the inputs, disable the form, build Chrome options and a driver
' service, open the login page, choose the Taxisnet sign-in, submit credentials, accept terms,
' submit the AMKA, scrape the result, quit the browser and re-enable the form. Each step has its
' own Try block that quits the browser, re-enables the form and shows a step-specific message
' before leaving, so later steps can assume earlier pages loaded. Pacing between pages comes from
' fixed Thread.Sleep delays.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports System.Text.RegularExpressions
Imports System.Globalization

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the last row of the portal's member table and copies its creation date, application
    ''' number, status and category into the KOT controls, stamping the info label only when every
    ''' step succeeds.
    ''' </summary>
    Private Sub SeleniumOps_OPEKA_KOT()
        ' Both values are needed later, because step 2 types the username and step 4 types the
        ' AMKA; an empty one exits before any browser is started.
        If UserTaxisUsernameTextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        ElseIf UserAMKATextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η συμπλήρωση ΑΜΚΑ στην καρτέλα στοιχείων.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        Else
            ' The form stays disabled for the whole run so the fields being filled cannot be
            ' edited meanwhile; every exit path below sets Enabled back to True.
            Enabled = False

            'Disable CapsLock
            Call DisableCapsLock()

            Dim ChromeOptions1 As New ChromeOptions
            ' Chrome is launched from ChromeEXEPath instead of its default install location, and
            ' the driver service below uses ChromeDriverEXEPath.
            ChromeOptions1.BinaryLocation = ChromeEXEPath

            Dim ChromeService1 As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
            ' Hiding the command prompt keeps the chromedriver console window from appearing
            ' beside the form.
            ChromeService1.HideCommandPromptWindow = True

            ChromeOptions1.AddArgument("--start-maximized")
            ChromeOptions1.AddUserProfilePreference("credentials_enable_service", False) ' Prevent: Save password and various messages
            ChromeOptions1.AddUserProfilePreference("profile.password_manager_enabled", False) ' Prevent: Save password and various messages
            ChromeOptions1.AddUserProfilePreference("autofill.profile_enabled", False) ' Prevent addresses autofill
            ChromeOptions1.AddUserProfilePreference("autofill.credit_card_enabled", False) ' Prevent credit card autofill
            ChromeOptions1.AddArgument("--disable-notifications") ' Αυτό απενεργοποιεί τα ειδοποιητικά παράθυρα
            ' The value 2 is Chrome's content-setting code for block.
            ChromeOptions1.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2) ' Και αυτό επίσης

            'Will not show the message: Chrome is being controlled by automated test software
            '----------------------------------------------------------------------------------------
            ChromeOptions1.AddExcludedArgument("enable-automation")
            ChromeOptions1.AddAdditionalOption("useAutomationExtension", False)

            'Browser
            '----------------------------------------------------------------------------------------
            Dim ChromeBrowser1 As IWebDriver = Nothing
            ' Driver creation and the first navigation share one Try; if the ChromeDriver
            ' constructor throws, ChromeBrowser1 is still Nothing, which is why only this catch
            ' checks before calling Quit.
            Try
                ChromeBrowser1 = New ChromeDriver(ChromeService1, ChromeOptions1)

                'GoTo Login Page
                '----------------------------------------------------------------------------------------
                ChromeBrowser1.Navigate().GoToUrl("https://www.idika.gr/kot/Account/Login")
            Catch ex As Exception
                If ChromeBrowser1 IsNot Nothing Then ChromeBrowser1.Quit()
                Enabled = True
                MsgBox("Πρόβλημα στη σελίδα. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            '1st step - Tap to continue with TaxisNet
            '-----------------------------------------------------------------
            Try
                ChromeBrowser1.FindElement(By.XPath("//input[@type='submit' and @value='Συνέχεια στο TaxisNet']")).Click()
                ' Thread.Sleep takes milliseconds, so this pauses for
                ' CommandsSettings_SeleniumWaitTime ms to let the Taxisnet page load, since the
                ' next step looks up elements immediately.
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                MsgBox("Πρόβλημα στη σελίδα. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            ' The driver is cast to IJavaScriptExecutor so later steps can run page scripts for
            ' setting the password and scrolling.
            Dim JsBrowser1 As IJavaScriptExecutor = ChromeBrowser1
            Dim Wait As New WebDriverWait(ChromeBrowser1, Timespan.FromSeconds(10))

            '2nd step - Login at OPEKA main page with TaxisNet
            '--------------------------------------------------------------------
            Try
                ChromeBrowser1.FindElement(By.Name("j_username")).SendKeys(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
                ' The password is written straight into the field's value by script instead of
                ' being typed, so it reaches the page unchanged by keyboard state, while the
                ' username is typed after passing through GetPassWithoutSpecialChars.
                JsBrowser1.ExecuteScript("arguments[0].value = arguments[1];", ChromeBrowser1.FindElement(By.Name("j_password")), UserTaxisPasswordTextBox.Text)
                ChromeBrowser1.FindElement(By.Id("btn-login-submit")).Click()
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                ' Activate and Focus bring the form back in front of the maximized browser before
                ' the message box appears.
                Activate()
                Focus()
                MsgBox("Πρόβλημα στην εισαγωγή διαπιστευτηρίων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            '3rd step - Accept Terms
            '--------------------------------------------------------------------
            Try
                ChromeBrowser1.FindElement(By.XPath("//button[@id='btn-submit']")).Click()
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                MsgBox("Πρόβλημα στην αποδοχή όρων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            '4th step - Login at OPEKA main page with AMKA
            '--------------------------------------------------------------------
            Try
                ' Scrolling to the bottom and pausing one second brings the AMKA input and the
                ' submit button into view before they are located and clicked.
                JsBrowser1.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
                Threading.Thread.Sleep(1000)
                ChromeBrowser1.FindElement(By.XPath("//input[@id='AMKA']")).SendKeys(UserAMKATextBox.Text)
                ChromeBrowser1.FindElement(By.XPath("//input[@type='submit' and @value='Είσοδος']")).Click()
                ' This wait is two seconds longer than the others; with a setting of 3000 the
                ' thread sleeps 5000 ms before the member table is read.
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 2000)
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                Activate()
                Focus()
                MsgBox("Πρόβλημα στην εισαγωγή ΑΜΚΑ. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            '5th step - Περιήγηση στα στοιχεία: Ημερομηνία δημιουργίας, Αριθμός αίτησης, Κατάσταση, Κατηγορία
            '--------------------------------------------------------------------
            Try
                Dim Element_table = ChromeBrowser1.FindElement(By.CssSelector("table.member-table tbody"))
                Dim Element_Rows = Element_table.FindElements(By.TagName("tr"))
                ' Count - 1 picks the last row; an empty tbody makes the index -1, Item throws,
                ' and the outer catch reports that no applications were found.
                Dim LatestRowOnTable = Element_Rows.Item(Element_Rows.Count - 1)

                Dim CellsForSpecificRow = LatestRowOnTable.FindElements(By.TagName("td"))
                ' Cell indexes are zero-based, so 1, 2, 3 and 6 read the 2nd, 3rd, 4th and 7th
                ' columns; a row with fewer than seven cells throws and ends the run through the
                ' outer catch.
                Dim Date1 As String = CellsForSpecificRow(1).Text ' Date created - String
                UserEpidomaKOTAitisiNoTextBox.Text = CellsForSpecificRow(2).Text
                UserEpidomaKOTStateComboBox.Text = CellsForSpecificRow(3).Text
                UserEpidomaKOTCategoryComboBox.Text = CellsForSpecificRow(6).Text
                ' A date string that GetDateValueFromString cannot convert only invokes the clear
                ' button's handler for the picker, keeping the number, status and category already
                ' copied.
                Try
                    UserEpidomaKOTCreateDateDateTimePicker.Value = GetDateValueFromString(Date1)
                    ' The day/month/year format is applied only after a successful conversion.
                    UserEpidomaKOTCreateDateDateTimePicker.CustomFormat = "dd/MM/yyyy"
                Catch ex As Exception
                    Clear_UserEpidomaKOTCreateDateButton_Click(Clear_UserEpidomaKOTCreateDateButton, EventArgs.Empty)
                End Try
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                Activate()
                Focus()
                MsgBox("Δεν βρέθηκαν αιτήσεις. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Καμία αίτηση")
                Exit Sub
            End Try

            'Τερματισμός Selenium
            ChromeBrowser1.Quit()

            'Information at End
            UserEpidomaKOTInfoDateToolStripLabel.Text = GetDateStringFromDate(Date.Now, True)

            Enabled = True
            Activate()
            Focus()
        End If
    End Sub
    ''' <summary>
    ''' Runs the same sign-in flow against the yearly child-allowance portal, then reads the first
    ''' table row plus the payment clearance date and two euro amounts into the A21 controls.
    ''' </summary>
    Private Sub SeleniumOps_OPEKA_A21()
        If UserTaxisUsernameTextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        ElseIf UserAMKATextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η συμπλήρωση ΑΜΚΑ στην καρτέλα στοιχείων.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        Else
            Enabled = False

            'Disable CapsLock
            Call DisableCapsLock()

            Dim ChromeOptions1 As New ChromeOptions
            ChromeOptions1.BinaryLocation = ChromeEXEPath

            Dim ChromeService1 As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
            ChromeService1.HideCommandPromptWindow = True

            ChromeOptions1.AddArgument("--start-maximized")
            ChromeOptions1.AddUserProfilePreference("credentials_enable_service", False) ' Prevent: Save password and various messages
            ChromeOptions1.AddUserProfilePreference("profile.password_manager_enabled", False) ' Prevent: Save password and various messages
            ChromeOptions1.AddUserProfilePreference("autofill.profile_enabled", False) ' Prevent addresses autofill
            ChromeOptions1.AddUserProfilePreference("autofill.credit_card_enabled", False) ' Prevent credit card autofill
            ChromeOptions1.AddArgument("--disable-notifications") ' Αυτό απενεργοποιεί τα ειδοποιητικά παράθυρα
            ChromeOptions1.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2) ' Και αυτό επίσης

            'Will not show the message: Chrome is being controlled by automated test software
            '----------------------------------------------------------------------------------------
            ChromeOptions1.AddExcludedArgument("enable-automation")
            ChromeOptions1.AddAdditionalOption("useAutomationExtension", False)

            'Browser
            '----------------------------------------------------------------------------------------
            Dim ChromeBrowser1 As IWebDriver = Nothing
            Try
                ChromeBrowser1 = New ChromeDriver(ChromeService1, ChromeOptions1)

                'GoTo Login Page of the current year
                '----------------------------------------------------------------------------------------
                ChromeBrowser1.Navigate().GoToUrl("https://www.idika.gr/epidomapaidiou/" & Date.Now.Year.ToString.Trim & "/Account/Login")
            Catch ex As Exception
                If ChromeBrowser1 IsNot Nothing Then ChromeBrowser1.Quit()
                Enabled = True
                MsgBox("Πρόβλημα στη σελίδα. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            '1st step - Choosing "Gsis.OAuth2" for gaining access
            '-----------------------------------------------------------------
            Try
                ' Here the Taxisnet sign-in is reached through the button whose id is Gsis.OAuth2
                ' instead of a submit input.
                ChromeBrowser1.FindElement(By.XPath("//button[@id='Gsis.OAuth2']")).Click()
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                MsgBox("Πρόβλημα στη σελίδα. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            Dim JsBrowser1 As IJavaScriptExecutor = ChromeBrowser1
            Dim Wait As New WebDriverWait(ChromeBrowser1, Timespan.FromSeconds(10))

            '2nd step - Login at OPEKA main page with TaxisNet
            '--------------------------------------------------------------------
            Try
                ' Clearing each field first means the username is not appended to any text already
                ' in the box; the password is then set by script as in the other routine.
                ChromeBrowser1.FindElement(By.Id("j_username")).Clear()
                ChromeBrowser1.FindElement(By.Id("j_username")).SendKeys(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
                ChromeBrowser1.FindElement(By.Id("j_password")).Clear()
                JsBrowser1.ExecuteScript("arguments[0].value = arguments[1];", ChromeBrowser1.FindElement(By.Name("j_password")), UserTaxisPasswordTextBox.Text)
                ChromeBrowser1.FindElement(By.Id("btn-login-submit")).Click()
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                Activate()
                Focus()
                MsgBox("Πρόβλημα στην εισαγωγή διαπιστευτηρίων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            '3rd step - Accept Terms
            '--------------------------------------------------------------------
            Try
                ChromeBrowser1.FindElement(By.Id("btn-submit")).Click()
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                MsgBox("Πρόβλημα στην αποδοχή όρων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            '4th step - Enter online business
            '--------------------------------------------------------------------
            Try
                JsBrowser1.ExecuteScript("window.scrollTo(0, document.body.scrollHeight);")
                Threading.Thread.Sleep(1000)
                ChromeBrowser1.FindElement(By.XPath("//input[@id='AMKA']")).SendKeys(UserAMKATextBox.Text)
                ChromeBrowser1.FindElement(By.XPath("//input[@type='submit' and @value='Είσοδος']")).Click()
                ' Unlike the KOT routine, this wait has no extra two seconds.
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeBrowser1.Quit()
                Enabled = True
                Activate()
                Focus()
                MsgBox("Πρόβλημα στην εισαγωγή ΑΜΚΑ. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            ' If the A21 application form heading is shown after entering, the portal has no saved
            ' or submitted application, so the run ends with an information message instead of an
            ' error.
            Dim noAuthenticationPage As Boolean = ChromeBrowser1.FindElements(By.XPath("//h3[contains(text(),'ΑΙΤΗΣΗ - ΥΠΕΥΘΥΝΗ ΔΗΛΩΣΗ (Α21)')]")).Count > 0
            If noAuthenticationPage Then
                ChromeBrowser1.Quit()
                Enabled = True
                Activate()
                Focus()
                MsgBox("Δεν βρέθηκε αποθηκευμένη ή υποβληθείσα αίτηση.", MsgBoxStyle.Information, "Νέα αίτηση")
                Exit Sub
            End If

            '5th step - Get output
            '--------------------------------------------------------------------
            Try
                ' βρες τον πρώτο tr στο πρώτο members table tbody
                Dim firstRow = ChromeBrowser1.FindElement(
                    By.XPath("//table[contains(@class,'member-table')]/tbody/tr[1]")
                )

                ' 2: ημερομηνία
                Dim dateCell = firstRow.FindElement(By.XPath("./td[2]"))
                ' XPath positions are one-based, so td[2], td[3] and td[4] are the 2nd to 4th
                ' cells of the first row, unlike the zero-based indexes in the KOT routine; the
                ' date is copied as text without conversion.
                UserEpidomaA21DateTextBox.Text = dateCell.Text

                ' 3: αίτησης Νο
                Dim numberCell = firstRow.FindElement(By.XPath("./td[3]"))
                UserEpidomaA21AitisiNoTextBox.Text = numberCell.Text

                ' 4: κατάσταση
                Dim statusCell = firstRow.FindElement(By.XPath("./td[4]"))
                UserEpidomaA21StateTextBox.Text = statusCell.Text

                ' A missing payment clearance heading throws to the outer catch and aborts the
                ' whole run, even though the row values above were already written.
                Dim paymentDateItem = ChromeBrowser1.FindElement(
                    By.XPath("//h4[contains(.,'Εκκαθάριση Πληρωμής')]")
                )
                ' The pattern takes the first run of two digits, dash, two digits, dash, four
                ' digits in the heading text; with no match the text box receives an empty string.
                Dim paymentDate As String = Regex.Match(paymentDateItem.Text, "\d{2}-\d{2}-\d{4}").Value
                UserEpidomaA21PaymentCalculationDateTextBox.Text = paymentDate

                ' Each amount has its own Try, so a missing link or unparsable text sets only that
                ' control to zero instead of aborting the run.
                Try
                    Dim moneySpentForChildrenAllowance = ChromeBrowser1.FindElement(
                        By.XPath("//a[contains(.,'Επίδομα παιδιού για το διάστημα')]//span[contains(@class,'pull-right')]")
                    )
                    Dim moneySpentForChildrenAllowance_text = moneySpentForChildrenAllowance.Text
                    ' Καθάρισε σύμβολο & κενά, μετατροπή σωστά στο decimal
                    moneySpentForChildrenAllowance_text = moneySpentForChildrenAllowance_text.Replace("€", "").Trim()
                    Dim culture As CultureInfo = CultureInfo.GetCultureInfo("el-GR")
                    ' Greek culture uses a dot for thousands and a comma for decimals, so
                    ' "1.234,56 €" becomes "1.234,56" after removing the euro sign and trimming,
                    ' and parses to 1234.56; a value outside the control's Minimum to Maximum
                    ' range also throws and falls back to zero.
                    UserEpidomaA21MoneyCalculationNumericUpDown.Value = Decimal.Parse(moneySpentForChildrenAllowance_text, culture)
                Catch ex As Exception
                    UserEpidomaA21MoneyCalculationNumericUpDown.Value = Decimal.Zero
                End Try

                Try
                    Dim moneyAlreadyGotForChildrenAllowance = ChromeBrowser1.FindElement(
                        By.XPath("//a[contains(.,'Ποσό που έχει ήδη καταβληθεί')]//span[contains(@class,'pull-right')]")
                    )
                    Dim moneyAlreadyGotForChildrenAllowance_text = moneyAlreadyGotForChildrenAllowance.Text
                    ' Καθάρισε σύμβολο & κενά, μετατροπή σωστά στο decimal
                    moneyAlreadyGotForChildrenAllowance_text = moneyAlreadyGotForChildrenAllowance_text.Replace("€", "").Trim()
                    Dim culture As CultureInfo = CultureInfo.GetCultureInfo("el-GR")
                    ' Parsed the same way as the amount above, with the same fallback to zero.
                    UserEpidomaA21MoneyGotAlreadyNumericUpDown.Value = Decimal.Parse(moneyAlreadyGotForChildrenAllowance_text, culture)
                Catch ex As Exception
                    UserEpidomaA21MoneyGotAlreadyNumericUpDown.Value = Decimal.Zero
                End Try

            Catch ex As Exception
                ' Reaching this catch means the table, its first row, one of its cells or the
                ' payment heading was missing.
                ChromeBrowser1.Quit()
                Enabled = True
                Activate()
                Focus()
                MsgBox("Πρόβλημα κατά την άντληση των δεδομένων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            'Τερματισμός Selenium
            ChromeBrowser1.Quit()

            'Information at End
            UserEpidomaA21InfoDateToolStripLabel.Text = GetDateStringFromDate(Date.Now, True)

            ' The form is re-enabled and brought forward only after the browser has quit and all
            ' fields and the label are filled.
            Enabled = True
            Activate()
            Focus()
        End If
    End Sub
End Class
