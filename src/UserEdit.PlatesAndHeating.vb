' Drives a Chrome browser through Selenium to sign in to the tax authority's web apps with the
' Taxisnet credentials typed on this form, then copies what it finds back into the form. One
' routine reads the vehicle plates listed for the user and reconciles them with the shared
' CarsInfo list before redrawing the cars list view. The other reads the heating-allowance
' applications table into the heating text boxes. Both follow the same order: check credentials,
' disable the form and show a wait cursor, open the page, wait for it to load, type the login
' through SendKeys, then sleep and click through menus. Each early exit quits the driver and
' restores the cursor, enabled state and focus first.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Interactions
Imports OpenQA.Selenium.Support.UI
Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Collects plates from the vehicle page and adds unknown ones to CarsInfo under the AFM in
    ''' UserAFMTextBox. It asks before removing any of this AFM's cars that the page no longer
    ''' lists. The browser stays open afterwards only when the user asks to see the vehicle status
    ''' page.
    ''' </summary>
    Private Sub SeleniumOps_AADEGetPlates()

        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Δεν έχουν συμπληρωθεί κωδικοί Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        ' Disabling the form keeps it from taking input while the browser runs; every exit path
        ' below enables it again.
        Cursor = Cursors.WaitCursor
        Enabled = False
        DisableCapsLock()

        Dim chromeOptions As New ChromeOptions
        chromeOptions.BinaryLocation = ChromeEXEPath
        Dim chromeService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)

        chromeOptions.AddArgument("--start-maximized")

        Dim driver As IWebDriver = New ChromeDriver(chromeService, chromeOptions)

        Dim driverWebDriverWait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))

        driver.Navigate().GoToUrl("https://www1.aade.gr/saadeapps3/myCAR")

        ' The keystrokes must not start before the login page has fully loaded, or they land
        ' nowhere. This waits up to 10 seconds and ends the run past that.
        Try
            driverWebDriverWait.Until(Function(d) CType(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
        Catch ex As WebDriverTimeoutException
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα κατά τη σύνδεση. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        ' SendKeys types into whichever window has focus, here the browser just opened on its
        ' login form; TAB moves from the username field to the password field and ENTER submits.
        SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
        SendKeys.Send("{TAB}")
        SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisPasswordTextBox.Text))
        SendKeys.Send("{ENTER}")

        ' No element wait is used after login; a fixed sleep of the configured wait plus one
        ' second gives the portal time to reach its start page before the menu is searched.
        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 1000)

        Try
            ' FindElement throws when no element matches, so a failed login or a page still
            ' loading ends in the Catch and stops the run.
            Dim elementFees As IWebElement = driver.FindElement(By.XPath("//div[contains(text(),'Τέλη')]"))
            elementFees.Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 1000)
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα κατά τη σύνδεση. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            Dim elementNotices As IWebElement = driver.FindElement(By.XPath("//div[contains(text(),'Ειδοποιητήρια')]"))
            elementNotices.Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 1000)
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα κατά τη σύνδεση. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        ' This block inverts the usual pattern: finding the no-vehicles notice is the exit case,
        ' and NoSuchElementException, meaning the notice is absent, lets the run continue.
        Dim ErrorMessage As String = "//*[contains(text(),'Από τα τηρούμενα στοιχεία στα αρχεία της ΑΑΔΕ')]"
        Try
            Dim elementNoCars As IWebElement = driver.FindElement(By.XPath(ErrorMessage))
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Από τα τηρούμενα στοιχεία στα αρχεία της ΑΑΔΕ δεν εμφανίζονται οχήματα στην ιδιοκτησία σας. Σε περίπτωση που είστε ιδιοκτήτης οχήματος και δεν εμφανίζεται απευθυνθείτε στη Δ.Ο.Υ για προσθήκη του στον ΑΦΜ σας.", MsgBoxStyle.Information, "Δεν βρέθηκαν οχήματα")
            Exit Sub
        Catch ex As NoSuchElementException

        End Try

        ' When the page shows one plate in this input its value is non-empty and used directly; an
        ' empty value sends the run down the branch that opens the plate selector and reads its
        ' list.
        Dim localplate As String = ""
        Try
            Dim elementPlate As IWebElement = driver.FindElement(By.XPath("//input[@ng-model='userdetails.arkykl']"))
            localplate = elementPlate.GetAttribute("value")
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα κατά τη σύνδεση. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        If String.IsNullOrEmpty(localplate) Then

            Try
                ' Clicking this input opens the selection dialog; the toggle below then expands
                ' the dropdown, and the five-second wait lasts until its choices list exists.
                Dim elementSelectPlate As IWebElement = driver.FindElement(By.XPath("//input[@ng-click='openMyModalSelectArKykl()']"))
                elementSelectPlate.Click()
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            Catch ex As Exception
                driver.Quit()
                Cursor = Cursors.Default
                Enabled = True
                Activate()
                Focus()
                MsgBox("Πρόβλημα κατά τη σύνδεση. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try
            Dim listPlates = New List(Of String)
            Try
                Dim elementToggle = driver.FindElement(By.CssSelector("span.ui-select-toggle"))
                elementToggle.Click()
                Dim wait = New WebDriverWait(driver, TimeSpan.FromSeconds(5))
                wait.Until(Function(d) d.FindElement(By.CssSelector("ul.ui-select-choices")))
                Dim plateslist = driver.FindElements(By.CssSelector("div.ui-select-choices-row span"))
                For Each plate In plateslist
                    ' The select-all entry is not a plate, so it is left out of the list.
                    If (plate.Text <> "Επιλογή όλων") Then listPlates.Add(plate.Text)
                Next
            Catch ex As Exception
                driver.Quit()
                Cursor = Cursors.Default
                Enabled = True
                Activate()
                Focus()
                MsgBox("Πρόβλημα κατά τη σύνδεση. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try

            ' Minimizing the browser and reactivating the form brings the confirmation prompts
            ' that follow to the front.
            driver.Manage.Window.Minimize()
            Activate()
            Focus()
            Dim newtruck As Byte = 0
            Dim deletedtruck As Byte = 0

            ' A plate is added only if no car in CarsInfo has it, whatever its owner. Example: the
            ' page lists A and B, CarsInfo holds A and C for this AFM and B for another AFM;
            ' nothing is added, and only C is offered for deletion.
            For Each plate In listPlates
                Dim exists As Boolean = CarsInfo.Any(Function(Car) Car.Plate = plate)
                If exists = False Then
                    CarsInfo.Add(New DataCars With {.Plate = plate, .AFMOwner = UserAFMTextBox.Text})
                    newtruck += 1
                End If
            Next

            'creates a list with cars from the database to check against the items listed from AADE
            Dim CarListConfirmed As New List(Of DataCars)
            Dim findtruck As Boolean = False
            ' Cars to delete are collected first and removed after this loop, since removing from
            ' a List while For Each walks it would throw.
            For Each Row In CarsInfo
                findtruck = False
                If Row.AFMOwner = UserAFMTextBox.Text And
                    Not listPlates.Contains(Row.Plate) Then
                    findtruck = True
                End If
                If findtruck = True Then
                    Dim deleterow = MsgBox("Το όχημα με πινακίδα '" + Row.Plate + "' δεν βρέθηκε στη λίστα οχημάτων της ΑΑΔΕ. Θέλετε να το διαγράψετε;", vbQuestion + vbYesNo, "Επιβεβαίωση διαγραφής")
                    If deleterow = vbYes Then
                        CarListConfirmed.Add(Row)
                    End If
                End If
            Next

            For Each row In CarListConfirmed
                CarsInfo.Remove(row)
                deletedtruck += 1
            Next

            ' Redraws the list view for this AFM from the updated CarsInfo.
            FillCarsListView(UserAFMTextBox.Text, UserCarsInfoListView, True)

        Else

            driver.Manage.Window.Minimize()
            Activate()
            Focus()
            Dim newtruck As Byte = 0
            Dim deletedtruck As Byte = 0

            ' With a single plate on the page, every other car owned by this AFM becomes a
            ' deletion candidate, each with its own prompt.
            Dim exists As Boolean = CarsInfo.Any(Function(Car) Car.Plate = localplate)
            If exists = False Then
                CarsInfo.Add(New DataCars With {.Plate = localplate, .AFMOwner = UserAFMTextBox.Text})
                newtruck += 1
            End If

            'creates a list with cars from the database to check against the items listed from AADE
            Dim CarListConfirmed As New List(Of DataCars)
            Dim findtruck As Boolean = False
            For Each Row In CarsInfo
                findtruck = False
                If Row.AFMOwner = UserAFMTextBox.Text And
                    Row.Plate <> localplate Then
                    findtruck = True
                End If
                If findtruck = True Then
                    Dim deleterow = MsgBox("Το όχημα με πινακίδα '" + Row.Plate + "' δεν βρέθηκε στη λίστα οχημάτων της ΑΑΔΕ. Θέλετε να το διαγράψετε;", vbQuestion + vbYesNo, "Επιβεβαίωση διαγραφής")
                    If deleterow = vbYes Then
                        CarListConfirmed.Add(Row)
                    End If
                End If
            Next

            For Each row In CarListConfirmed
                CarsInfo.Remove(row)
                deletedtruck += 1
            Next

            FillCarsListView(UserAFMTextBox.Text, UserCarsInfoListView, True)

        End If

        Cursor = Cursors.Default
        Enabled = True
        ' Answering yes leaves the browser open and maximized on the vehicle status page for the
        ' user; answering no quits it.
        Dim answercars = MsgBox("Θέλετε να φορτωθεί η Κατάσταση Οχημάτων της ΑΑΔΕ (για έλεγχο κυριότητας μεταξύ συζύγων, ακινησία ή μη κτλ);", vbYesNo + MsgBoxStyle.Question, "Επιβεβαίωση")
        If answercars = vbYes Then

            driver.Manage.Window.Maximize()
            ' In the selector branch the plate dialog is still open: Escape closes the dropdown's
            ' search box, then the dialog's close button is waited for and clicked so the status
            ' button behind it can be reached.
            If String.IsNullOrEmpty(localplate) Then

                Dim targetInput = driver.FindElement(By.XPath("//input[@type='search' and contains(@class,'ui-select-search')]"))
                targetInput.SendKeys(OpenQA.Selenium.Keys.Escape)
                Threading.Thread.Sleep(1000)

                Dim WebWaitFor As New WebDriverWait(driver, TimeSpan.FromSeconds(10))
                Dim WebWaitForRoute As IWebElement = WebWaitFor.Until(Function(d) d.FindElement(By.XPath("//button[contains(text(),'Κλείσιμο')]")))
                WebWaitForRoute.Click()

                Threading.Thread.Sleep(1000)

            End If

            Try
                Dim target_carStatus = driver.FindElement(By.XPath("//button[contains(text(),'Κατάσταση Οχημάτων')]"))
                target_carStatus.Click()
            Catch ex As Exception
                ' A failure here is only reported; the browser is left open.
                MsgBox("Πρόβλημα κατά τη φόρτωση της Κατάστασης Οχημάτων.", MsgBoxStyle.Critical, "Αποτυχία")
            End Try

        Else
            driver.Quit()
        End If


    End Sub

    ''' <summary>
    ''' Signs in to the heating-allowance app, opens the applications list and copies its table rows
    ''' into the heating text boxes, stamping the check time on the tool strip label.
    ''' </summary>
    Private Sub SeleniumOps_AADEGetHeatApplication()

        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Δεν έχουν συμπληρωθεί κωδικοί Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Enabled = False
        DisableCapsLock()

        Dim chromeOptions As New ChromeOptions
        chromeOptions.BinaryLocation = ChromeEXEPath
        Dim chromeService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        chromeOptions.AddArgument("--start-maximized")
        Dim driver As IWebDriver = New ChromeDriver(chromeService, chromeOptions)
        Dim driverWait = New WebDriverWait(driver, TimeSpan.FromSeconds(10))

        driver.Navigate().GoToUrl("https://www1.aade.gr/saadeapps5/myThermansiApp-web/#/dhlwseis/welcome")

        Try
            driverWait.Until(Function(d) CType(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
        Catch ex As WebDriverTimeoutException
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα κατά τη σύνδεση. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Try
            SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
            SendKeys.Send("{TAB}")
            SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisPasswordTextBox.Text))
            SendKeys.Send("{ENTER}")

        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα κατά τη σύνδεση. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        ' After login this routine waits only the configured time; the extra second is added after
        ' opening the applications, before the table is read.
        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        Try
            Dim buttonApplications = driver.FindElement(By.XPath("//p[normalize-space()='Οι Αιτήσεις μου']/ancestor::div[contains(@class,'btn2')]"))
            buttonApplications.Click()
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Δεν βρέθηκε πλήκτρο Αιτήσεων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 1000)

        Try
            ' Each body row is read through its td cells. A row whose first cell contains the
            ' not-found text is the page's empty-table message; otherwise cells 0 to 4 fill
            ' number, state, period, date and result, so with several rows the last one read wins.
            Dim tableheat = driver.FindElement(By.Id("pn_id_1-table"))
            Dim rowheat = tableheat.FindElements(By.XPath(".//tbody/tr"))
            For Each row As IWebElement In rowheat
                Dim rowheatcolumn = row.FindElements(By.TagName("td"))
                ' Lowercasing the cell first makes the match independent of the case the page
                ' uses.
                If rowheatcolumn(0).Text.ToLower.Contains("δεν βρέθηκαν") Then
                    Dim messagetext As String = rowheatcolumn(0).Text
                    driver.Quit()
                    ' The check time is stamped even when nothing was found, the same as on the
                    ' success path at the end.
                    UserEpidomaThermansiInfoDateToolStripLabel.Text = GetDateStringFromDate(Date.Now, True)
                    Cursor = Cursors.Default
                    Enabled = True
                    Activate()
                    Focus()
                    MsgBox(messagetext, MsgBoxStyle.Information, "Μήνυμα από σελίδα")
                    Exit Sub
                Else
                    UserEpidomaThermansiAitisiNoTextBox.Text = rowheatcolumn(0).Text
                    UserEpidomaThermansiStateTextBox.Text = rowheatcolumn(1).Text
                    UserEpidomaThermansiPeriodTextBox.Text = rowheatcolumn(2).Text
                    UserEpidomaThermansiDateTextBox.Text = rowheatcolumn(3).Text
                    UserEpidomaThermansiResultTextBox.Text = rowheatcolumn(4).Text
                    ' No cell of the row feeds the fuel type, so any earlier value is cleared.
                    UserEpidomaThermansiFuelTypeComboBox.Text = ""
                End If
            Next
        Catch ex As Exception
            driver.Quit()
            Cursor = Cursors.Default
            Enabled = True
            Activate()
            Focus()
            MsgBox("Πρόβλημα κατά την άντληση δεδομένων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        ' On success the browser is closed here, unlike the vehicle routine, which can leave it
        ' open.
        driver.Quit()
        UserEpidomaThermansiInfoDateToolStripLabel.Text = GetDateStringFromDate(Date.Now, True)
        Cursor = Cursors.Default
        Enabled = True
        Activate()
        Focus()

    End Sub


End Class
