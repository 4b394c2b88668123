Imports System.Collections.ObjectModel
Imports System.Globalization
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Partial Public Class UserEdit
    Inherits Form

    ''' <summary>
    ''' Signs into the tax portal in a visible Chrome window, lists the active rental contracts and
    ''' fills the contract, owner and property fields from the one the user picks. Both Taxisnet
    ''' fields must be non-empty. Every exit path resets the cursor and quits the browser, except
    ''' when the user asks to keep it open to accept the contract.
    ''' </summary>
    Private Sub SeleniumOps_RentalAADE()
        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Δεν έχουν συμπληρωθεί κωδικοί Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
        Else
            Me.Cursor = Cursors.WaitCursor
            DisableCapsLock()

            'Checking if I am retrieving the remaining variables of the Rental Info for inhabitants owned by user
            Dim DoNotRetrieveMoreVariables As Boolean = False

            'GET ADDRESS AND POSTAL CODE FROM TAXIS ON INHABITANT
            Dim eChromeOptions As New ChromeOptions()
            eChromeOptions.BinaryLocation = ChromeEXEPath
            Dim ChromeService = chrome.ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
            ChromeService.HideCommandPromptWindow = True
            eChromeOptions.AddArgument("--start-maximized")
            ' Password-manager and autofill prompts are turned off so no browser bubble takes
            ' keyboard focus while SendKeys types the credentials.
            eChromeOptions.AddUserProfilePreference("credentials_enable_service", False)
            eChromeOptions.AddUserProfilePreference("profile.password_manager_enabled", False)
            eChromeOptions.AddUserProfilePreference("autofill.profile_enabled", False)
            eChromeOptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
            eChromeOptions.AddArgument("--disable-notifications")
            eChromeOptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
            eChromeOptions.AddExcludedArgument("enable-automation")
            eChromeOptions.AddAdditionalOption("useAutomationExtension", False)
            Dim ChromeInstance As IWebDriver = New ChromeDriver(ChromeService, eChromeOptions)

            Dim CromeWait = New WebDriverWait(ChromeInstance, TimeSpan.FromSeconds(10))
            Try
                ChromeInstance.Navigate().GoToUrl("https://www1.aade.gr/sgsisapps/plcs")

                CromeWait.Until(Function(d) DirectCast(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")

                'Type credential
                SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
                ' SendKeys types into whichever window has focus, so this relies on the freshly loaded
                ' login page having its username field focused. TAB then moves to the password field.
                SendKeys.Send("{TAB}")
                ' SendKeys reads + ^ % ~ ( ) { } [ ] as key commands, not literal text.
                SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisPasswordTextBox.Text))
                SendKeys.Send("{ENTER}")

                'Wait for the page to load
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Cursor = Cursors.Default
                Throw
            End Try

            Try
                'Selecting the property to fill the data
                Dim DropDownList As IWebElement = ChromeInstance.FindElement(By.Name("yearShow"))

                Dim DropDownSelectElement As New SelectElement(DropDownList)
                DropDownSelectElement.SelectByValue("PLCSACTIVEONLY")

                Dim ButtonOK As IWebElement = ChromeInstance.FindElement(By.Name("button1"))

                ' Click the button to navigate to the page with the tax payer's personal data
                ButtonOK.Click()

                'Wait for the page to load
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Cursor = Cursors.Default
                MsgBox("Πρόβλημα κατά το φιλτράρισμα των μισθωτήριων συμβολαίων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
                Exit Sub
            End Try

            ' Every failure in listing, choosing or scraping lands in the one Catch below,
            ' including rows with too few cells and missing elements on the detail page.
            Try
                ' Locate the parent table
                Dim tableElement As IWebElement = ChromeInstance.FindElement(By.XPath("//td[@class='textbluelec6']//table"))

                ' Find all rows with style attributes in the table to exclude the first row containing also headers
                Dim rows As ReadOnlyCollection(Of IWebElement) = tableElement.FindElements(By.XPath(".//tr[@style]"))

                ' No data rows means no active contracts, so the dialog is never shown.
                If rows.Count = 0 Then
                    ChromeInstance.Quit()
                    Me.Cursor = Cursors.Default
                    MsgBox("Δεν βρέθηκαν ενεργά μισθωτήρια συμβόλαια", MsgBoxStyle.Information, "Καμία κατοικία")
                    Exit Sub
                End If

                ' ActiveRentals(i) and rows(i) describe the same contract. The hidden list-view
                ' index relies on this shared order.
                Dim ActiveRentals = New List(Of List(Of String))()
                For Each row As IWebElement In rows
                    ' Inside each matching row, we need to find all the inner table cells
                    Dim cells As ReadOnlyCollection(Of IWebElement) = row.FindElements(By.XPath(".//td"))

                    'Trim Cells Text and add to the List Of List
                    Dim ActiveRentalsRow As New List(Of String)
                    For Each cell As IWebElement In cells
                        ActiveRentalsRow.Add(cell.Text.Trim())
                    Next
                    'Adds a Row
                    ActiveRentals.Add(ActiveRentalsRow)
                Next

                ' We need to show the SelectFromlist Form in order to know on which address submision of the rent contract we are pressing on to fill the form
                SelectFromList.ClearAll()
                With SelectFromList
                    .ActiveRentalsTabPage.Enabled = True
                    .SelectTabControl.SelectedIndex = 5

                    ' Disable control refreshing while adding items
                    .ActiveRentalsListView.BeginUpdate()

                    ' Clear existing items
                    .ActiveRentalsListView.Items.Clear()

                    ' Loop through the outer list and add rows to the ListView
                    For i As Integer = 0 To ActiveRentals.Count - 1
                        ' Create a new ListViewItem for the row
                        Dim ActiveRentalslistRow As New ListViewItem()

                        ' Add the first column as a non-visible index
                        With ActiveRentalslistRow
                            ' Stores the row's position so the selection maps back to
                            ' ActiveRentals and rows even if the list view is reordered. It is
                            ' read back through implicit String-to-Integer conversion.
                            .Text = i ' Non-visible but stored in the hidden first column

                            'Rows all the subitems
                            .SubItems.Add(ActiveRentals(i)(0))
                            ' Each scraped row needs at least six cells, or the indexing throws.
                            .SubItems.Add(ActiveRentals(i)(1))
                            .SubItems.Add(ActiveRentals(i)(2))
                            .SubItems.Add(ActiveRentals(i)(3))
                            .SubItems.Add(ActiveRentals(i)(4))
                            .SubItems.Add(ActiveRentals(i)(5))
                        End With

                        ' Add row to the list view
                        .ActiveRentalsListView.Items.Add(ActiveRentalslistRow)
                    Next

                    ' Enable updating after adding items
                    .ActiveRentalsListView.EndUpdate()
                End With

                ' Hide Chrome Windows
                ChromeInstance.Manage().Window.Minimize()
                ' Give focus to the form
                Me.Activate()
                Me.Focus()

                'Choose row to save data from
                If SelectFromList.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' SubItems(0) is the hidden index, so SubItems(5) is scraped cell 4. For
                    ' example, a row with cells "A,B,C,D,E,F" gives SubItems(5) = "E". Answering
                    ' Yes keeps the browser open after scraping.
                    If SelectFromList.ActiveRentalsListView.SelectedItems(0).SubItems(5).Text.Trim() = "ΟΧΙ" Then
                        If MsgBox("Στο μισθωτήριο συμβόλαιο που επιλέξατε δεν έχει γίνει αποδοχή της μίσθωσης. Θέλετε το παράθυρο να παραμείνει ανοιχτό μετά την άντληση των στοιχείων ώστε να αποδεχτείτε το συμβόλαιο;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ερώτηση για αποδοχή") = MsgBoxResult.Yes Then
                            DoNotRetrieveMoreVariables = True
                        End If
                    End If

                    ' Brings the browser back before navigating to the contract details.
                    ChromeInstance.Manage().Window.Maximize()
                    'Data rows
                    UserRentalInfo_ContractNumberTextBox.Text = ActiveRentals(SelectFromList.ActiveRentalsListView.SelectedItems(0).Text)(0)

                    ' The list page is still loaded here, so the elements in rows are still
                    ' usable. They go stale after the click below.
                    Dim SelectedRow As IWebElement = rows(SelectFromList.ActiveRentalsListView.SelectedItems(0).Text)
                    Dim RowDatas As ReadOnlyCollection(Of IWebElement) = SelectedRow.FindElements(By.XPath(".//td"))
                    ' The sixth cell holds the image button that opens the contract details.
                    Dim RowData6 As IWebElement = RowDatas(5)
                    Dim RowData6Form As IWebElement = RowData6.FindElement(By.XPath(".//input[@type='image']"))
                    RowData6Form.Click()

                    'Wait for the page to load
                    Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

                    'Owner's AFM
                    Dim RentalContractPersonalInfoTrSearch As IWebElement = ChromeInstance.FindElement(By.XPath("//tr[@class='displaysubmissiondetails1']"))
                    Dim RentalContractPersonalInfoTrDatd As ReadOnlyCollection(Of IWebElement) = RentalContractPersonalInfoTrSearch.FindElements(By.XPath(".//td"))
                    UserRentalInfo_OwnerAFMTextBox.Text = RentalContractPersonalInfoTrDatd(1).Text.Trim()
                    'Date ends
                    Dim RentalContractItems As ReadOnlyCollection(Of IWebElement) = ChromeInstance.FindElements(By.XPath("//td[@class='textbluelec']"))
                    ' Every cell that parses as dd/MM/yyyy overwrites the picker, so the last such
                    ' cell on the page wins. If none parses, the picker keeps its previous value.
                    For Each RentalContractItem As IWebElement In RentalContractItems
                        Dim date_str As String = RentalContractItem.Text.Trim()
                        Dim parsedDate As Date

                        If Date.TryParseExact(date_str, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                            'Contract date ends date - This one is already in the proper format so no reformating needed.
                            UserRentalInfo_ContractExpireDateDateTimePicker.Value = parsedDate
                        End If
                    Next

                    ' Address street name
                    Dim RentalContractPropertyInfoTrSearch1 As IWebElement = ChromeInstance.FindElement(By.XPath("//table[@id='propertyTable0']//tr[@class='displaySubmissionDetails1'][1]"))
                    Dim RentalContractPropertyInfoTd1 As ReadOnlyCollection(Of IWebElement) = RentalContractPropertyInfoTrSearch1.FindElements(By.TagName("td"))
                    UserEdit_Fields.FillNewField("UserKatoikiaOdosTextBox", RentalContractPropertyInfoTd1(3).Text.Trim())
                    UserEdit_Fields.FillNewField("UserKatoikiaArithmosTextBox", RentalContractPropertyInfoTd1(4).Text.Trim())
                    UserEdit_Fields.FillNewField("UserKatoikiaTKTextBox", RentalContractPropertyInfoTd1(5).Text.Trim())
                    'Address area
                    Dim RentalContractPropertyInfoTrSearch2 As IWebElement = ChromeInstance.FindElement(By.XPath("//table[@id='propertyTable0']//tr[@class='displaySubmissionDetails1'][2]"))
                    Dim RentalContractPropertyInfoTd2 As ReadOnlyCollection(Of IWebElement) = RentalContractPropertyInfoTrSearch2.FindElements(By.TagName("td"))
                    UserEdit_Fields.FillNewField("UserKatoikiaPerioxiTextBox", RentalContractPropertyInfoTd2(3).Text.Trim())
                    'Home Size
                    Dim RentalContractPropertyInfoTrSearch3 As IWebElement = ChromeInstance.FindElement(By.XPath("//table[@id='propertyTable0']//tr[@class='displaySubmissionDetails1'][3]"))
                    Dim RentalContractPropertyInfoTd3 As ReadOnlyCollection(Of IWebElement) = RentalContractPropertyInfoTrSearch3.FindElements(By.TagName("td"))
                    UserEdit_Fields.FillNewField("UserHomeSizeNumericUpDown", RentalContractPropertyInfoTd3(3).Text.Trim())
                    'Electricty Number Code
                    Dim RentalContractPropertyInfoTrSearch4 As IWebElement = ChromeInstance.FindElement(By.XPath("//table[@id='propertyTable0']//tr[@class='displaySubmissionDetails1'][4]"))
                    Dim RentalContractPropertyInfoTd4 As ReadOnlyCollection(Of IWebElement) = RentalContractPropertyInfoTrSearch4.FindElements(By.TagName("td"))
                    UserEdit_Fields.FillNewField("UserElectricityNumberTextBox", RentalContractPropertyInfoTd4(3).Text.Trim())
                End If
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Cursor = Cursors.Default
                MsgBox("Πρόβλημα κατά την άντληση των στοιχείων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
                Exit Sub
            End Try

            ' A cancelled dialog leaves the flag False, so the browser is closed. When the user
            ' chose to accept the contract, the driver is left running and visible.
            If DoNotRetrieveMoreVariables = False Then
                ChromeInstance.Quit()
            Else
                'Form will show the next window becnet its a modal form for accepting the rent contract.
                ChromeInstance.Manage().Window.Maximize()
            End If

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Signs into the social-insurance portal in headless Chrome with the Taxisnet credentials and
    ''' the AMKA. It then copies insurance registration numbers from the insurance history into the
    ''' matching fields.
    ''' </summary>
    Private Sub SeleniumOps_GetAMtewsEFKA()
        'Check if important fields with credentials are set
        If UserTaxisUsernameTextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
        ElseIf UserAMKATextBox.Text = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η συμπλήρωση ΑΜΚΑ στην καρτέλα στοιχείων.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
        Else
            ' Disabling the form blocks edits and a second run while the browser works. Every
            ' Catch and the normal end set Enabled back to True.
            Me.Enabled = False
            DisableCapsLock()

            'Initiate Chrome Browser
            Dim ChromeOptions As New ChromeOptions()
            ChromeOptions.BinaryLocation = ChromeEXEPath
            Dim ChromeService = chrome.ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
            ChromeService.HideCommandPromptWindow = True
            ' Headless mode has no window to focus, so this method types with Selenium's element
            ' SendKeys rather than SendKeys.SendWait.
            ChromeOptions.AddArgument("--headless")
            ChromeOptions.AddArgument("--disable-gpu")
            ChromeOptions.AddArgument("--window-size=1920,1080")
            ChromeOptions.AddUserProfilePreference("credentials_enable_service", False)
            ChromeOptions.AddUserProfilePreference("profile.password_manager_enabled", False)
            ChromeOptions.AddUserProfilePreference("autofill.profile_enabled", False)
            ChromeOptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
            ChromeOptions.AddArgument("--disable-notifications")
            ChromeOptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
            Dim ChromeInstance As IWebDriver = New ChromeDriver(ChromeService, ChromeOptions)
            Dim CromeWait = New WebDriverWait(ChromeInstance, TimeSpan.FromSeconds(10))

            Try
                'Navigate to the target page
                ChromeInstance.Navigate().GoToUrl("https://www.idika.org.gr/EfkaServices/Application/MyDashboard.aspx")

                ' !!! Click the login button first to access the credential form !!!
                Dim LoginButton As IWebElement = ChromeInstance.FindElement(By.Id("ContentPlaceHolder1_btnGGPSAuth_I"))

                ' A script click fires even when the button is covered or not yet interactable.
                CType(ChromeInstance, IJavaScriptExecutor).ExecuteScript("arguments[0].click();", LoginButton)

                'Wait for the page to load
                CromeWait.Until(Function(d) DirectCast(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Enabled = True
                Throw
            End Try

            'Type credential
            Try
                ChromeInstance.FindElement(By.Id("j_username")).Clear()
                ChromeInstance.FindElement(By.Id("j_username")).SendKeys(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))

                ChromeInstance.FindElement(By.Id("j_password")).Clear()
                Dim PasswordField As IWebElement = ChromeInstance.FindElement(By.Name("j_password"))
                ' The password is assigned by script, so no key events are sent. The text is used
                ' as typed, without GetPassWithoutSpecialChars.
                CType(ChromeInstance, IJavaScriptExecutor).ExecuteScript("arguments[0].value = arguments[1];", PasswordField, UserTaxisPasswordTextBox.Text)

                'Click login button
                ChromeInstance.FindElement(By.Id("btn-login-submit")).Click()
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Enabled = True
                MsgBox("Πρόβλημα στην εισαγωγή διαπιστευτηρίων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            'Wait for the page to load
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            'Accept terms
            Try
                ChromeInstance.FindElement(By.Id("btn-submit")).Click()
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Enabled = True
                MsgBox("Πρόβλημα στην αποδοχή όρων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            'Wait for the page to load
            Try
                CromeWait.Until(Function(d) DirectCast(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Enabled = True
                Throw
            End Try

            Try
                'Browing for AMKA and clicking on label to go to next page
                ChromeInstance.FindElement(By.Id("ContentPlaceHolder1_ASPxFormLayout1_ASPxFormLayout1_E1AMKA_I")).SendKeys(ActiveUserInfo.AMKA)
                ChromeInstance.FindElement(By.Id("ContentPlaceHolder1_ASPxFormLayout1_ASPxFormLayout1_E2btnEisodos_CD")).Click()
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Enabled = True
                MsgBox("Πρόβλημα στην εισαγωγή ΑΜΚΑ. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            'Wait for the page to load
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 3000)

            'Direct chrome to the insurance history page
            Try
                ChromeInstance.Navigate().GoToUrl("https://www.idika.org.gr/EfkaServices/Application/InsuranceHistory.aspx")
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Enabled = True
                Throw
            End Try

            'Wait for the page to load
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            'ΙΔΡΥΜΑ ΚΟΙΝΩΝΙΚΩΝ ΑΣΦΑΛΙΣΕΩΝ or ΟΠΣ ΙΚΑ or ΟΡΓΑΝΙΣΜΟΣ ΑΣΦΑΛΙΣΗΣ ΕΛΕΥΘΕΡΩΝ ΕΠΑΓΓΕΛΜΑΤΙΩΝ or ΟΡΓΑΝΙΣΜΟΣ ΓΕΩΡΓΙΚΩΝ ΑΣΦΑΛΙΣΕΩΝ
            'That's the sequence.
            Try
                'Locate the table rows that contain lines. Excluding some class rows
                Dim tableElement As ReadOnlyCollection(Of IWebElement) = ChromeInstance.FindElements(By.CssSelector("#ContentPlaceHolder1_GridInsHistory_DXMainTable tr.dxgvDataRow_MaterialCompact"))

                ' Loop through the rows and fill each insurance number field from the first matching provider row while the field is still empty
                For Each tr As IWebElement In tableElement
                    ' We need to know what in which column every data listed, while looping in cells then based on the column value.
                    Dim Data As ReadOnlyCollection(Of IWebElement) = tr.FindElements(By.TagName("td"))
                    ' Column 3 holds the provider name and column 4 the registration number. A row
                    ' with fewer than four cells throws into the Catch.
                    Dim Data3 As String = Data(2).Text.Trim()
                    Dim Data4 As String = Data(3).Text.Trim()
                    ' Looping until finding matching values
                    If Data3 = "ΙΔΡΥΜΑ ΚΟΙΝΩΝΙΚΩΝ ΑΣΦΑΛΙΣΕΩΝ" Then
                        ' A field is filled only while empty. Existing values are kept, and the
                        ' first matching row wins. Both IKA spellings feed the same field.
                        If UserAMIKATextBox.Text = "" Then
                            UserAMIKATextBox.Text = Data4
                        End If
                        Continue For
                    ElseIf Data3 = "ΟΠΣ ΙΚΑ" Then
                        If UserAMIKATextBox.Text = "" Then
                            UserAMIKATextBox.Text = Data4
                        End If
                        Continue For
                    ElseIf Data3 = "ΟΡΓΑΝΙΣΜΟΣ ΑΣΦΑΛΙΣΗΣ ΕΛΕΥΘΕΡΩΝ ΕΠΑΓΓΕΛΜΑΤΙΩΝ" Then
                        If UserAMOAEETextBox.Text = "" Then
                            UserAMOAEETextBox.Text = Data4
                        End If
                        Continue For
                    ElseIf Data3 = "ΟΡΓΑΝΙΣΜΟΣ ΓΕΩΡΓΙΚΩΝ ΑΣΦΑΛΙΣΕΩΝ" Then
                        If UserAMOGATextBox.Text = "" Then
                            UserAMOGATextBox.Text = Data4
                        End If
                        Continue For
                    End If
                Next
            Catch ex As Exception
                ChromeInstance.Quit()
                Me.Enabled = True
                MsgBox("Πρόβλημα στην άντληση των στοιχείων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            ChromeInstance.Quit()
            Me.Enabled = True
        End If
    End Sub

End Class
