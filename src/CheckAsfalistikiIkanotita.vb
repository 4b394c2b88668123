' Checks the active user's insurance status online and shows it on the form. It drives a headless
' Chrome through the Taxisnet login and the AMKA lookup page, then scrapes the status, the expiry
' date and the dependants into ActiveUserInfo. On load, the form clears its labels and list and
' fills them from the values already stored. The toolbar button disables the form behind a wait
' window while the scrape runs. A successful scrape marks HasChanges, may export at once, and
' repeats the clear-and-read pair so the screen shows the new data.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Support.UI

Public Class CheckAsfalistikiIkanotita

    ''' <summary>
    ''' ClearAll must run before ReadInfo. ReadInfo changes the status label only when a last-update
    ''' date exists, so otherwise the prompt text set here stays.
    ''' </summary>
    Private Sub CheckAsfalistikiIkanotita_Load(sender As Object, e As EventArgs) Handles Me.Load
        ClearAll()
        ReadInfo()
    End Sub

    ''' <summary>
    ''' Column widths are fractions of the list's current width, e.g. a 400-pixel list gives 100,
    ''' 100, 80 and 80, leaving 10% unassigned.
    ''' </summary>
    Private Sub ClearAll()

        UserStatus_TypeLabel.Text = "ΠΑΤΗΣΤΕ ΤΟ ΠΛΗΚΤΡΟ ΕΛΕΓΧΟΥ..."
        UserStatus_TypeLabel.ForeColor = Color.Black
        UserStatusε_ExpDateLabel.Text = ""
        LastUpdateToolStripLabel.Text = "Τελευταία ενημέρωση:"

        With EmmesaMeliListView
            .BeginUpdate()
            .Items.Clear()
            .Columns(0).Width = CInt(.Width * 0.25)
            .Columns(1).Width = CInt(.Width * 0.25)
            .Columns(2).Width = CInt(.Width * 0.2)
            .Columns(3).Width = CInt(.Width * 0.2)
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Copies the stored values from ActiveUserInfo onto the controls without fetching anything.
    ''' </summary>
    Private Sub ReadInfo()

        'ΔΙΑΒΑΣΜΑ ΑΠΟΘΗΚΕΥΜΕΝΩΝ ΤΙΜΩΝ
        If GetDateStringFromDate(ActiveUserInfo.AsfalistikiEnimerotita_LastUpdate) <> "" Then
            Select Case ActiveUserInfo.AsfalistikiEnimerotita_Active
                Case False
                    UserStatus_TypeLabel.Text = "ΜΗ ΑΣΦΑΛΙΣΜΕΝΟΣ/Η"
                    UserStatus_TypeLabel.ForeColor = Color.Red
                Case True
                    UserStatus_TypeLabel.Text = "ΑΣΦΑΛΙΣΜΕΝΟΣ/Η"
                    UserStatus_TypeLabel.ForeColor = Color.Green
            End Select
        End If
        ' The expiry and last-update labels are written whether or not a check has happened. Only
        ' the last-update call passes True as the second argument.
        UserStatusε_ExpDateLabel.Text = GetDateStringFromDate(ActiveUserInfo.AsfalistikiEnimerotita_ActiveUpTo)
        LastUpdateToolStripLabel.Text = "Τελευταία ενημέρωση: " & GetDateStringFromDate(ActiveUserInfo.AsfalistikiEnimerotita_LastUpdate, True)

        Dim tempEmmesaList As List(Of DataAsfalistikiIkanotitaEmmesa) = ActiveUserInfo.AsfalistikiEnimerotita_EmmesaList
        ' The stored list must not be Nothing. When it is empty, the ListView keeps the empty
        ' state left by ClearAll.
        If tempEmmesaList.Count > 0 Then
            'ΚΑΤΑΧΩΡΙΣΗ ΛΙΣΤΑΣ ΒΟΗΘΗΤΙΚΩΝ ΕΓΓΡΑΦΩΝ
            With EmmesaMeliListView
                .BeginUpdate()
                .Items.Clear()
                ' Each dependant becomes one row: surname as the item text, then first name, birth
                ' date and ΝΑΙ/ΟΧΙ for Active, matching the four columns sized in ClearAll.
                For index As Integer = 0 To tempEmmesaList.Count - 1
                    Dim lineADD As New ListViewItem
                    lineADD.Text = tempEmmesaList(index).Surname
                    lineADD.SubItems.Add(tempEmmesaList(index).Firstname)
                    lineADD.SubItems.Add(GetDateStringFromDate(tempEmmesaList(index).BirthDate))
                    If tempEmmesaList(index).Active = True Then
                        lineADD.SubItems.Add("ΝΑΙ")
                    Else
                        lineADD.SubItems.Add("ΟΧΙ")
                    End If
                    .Items.Add(lineADD)
                Next
                .EndUpdate()
            End With
        End If

        tempEmmesaList = Nothing

    End Sub

    ''' <summary>
    ''' ActiveUserInfo is updated field by field as each value is scraped. A failure midway
    ''' therefore keeps the fields already written but leaves LastUpdate unchanged.
    ''' </summary>
    Private Sub SeleniumOps_CheckAsfalistikiIkanotita()

        'ΕΛΕΓΧΟΣ ΠΕΡΙΠΤΩΣΗΣ ΕΛΛΕΙΠΩΝ ΣΤΟΙΧΕΙΩΝ
        If ActiveUserInfo.Codes_AADE_Username = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί Taxisnet.", vbCritical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        If ActiveUserInfo.AMKA = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτείται η συμπλήρωση ΑΜΚΑ στην καρτέλα στοιχείων.", vbCritical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        'ΑΠΕΝΕΡΓΟΠΟΙΗΣΗ CAPSLOCK ΓΙΑ ΕΙΣΑΓΩΓΗ ΚΩΔΙΚΩΝ ΜΕ ΑΤΕΝΙΖΕΣ (ΑΝ ΕΙΝΑΙ ΕΝΕΡΓΟ)
        DisableCapsLock()

        'ΛΗΨΗ ΠΛΗΡΟΦΟΡΙΩΝ - ΑΝΟΙΓΜΑ ΤΟΥ BROWSER ΣΤΟ ΚΑΤΑΛΛΗΛΟ ΣΗΜΕΙΟ
        Dim driverOptionsMe As New OpenQA.Selenium.Chrome.ChromeOptions
        ' Chrome and chromedriver are started from configured paths, headless with a fixed
        ' 1920x1080 window. Password saving, autofill and notifications are turned off in the
        ' profile.
        driverOptionsMe.BinaryLocation = ChromeEXEPath
        Dim ChromeDriverServiceMe As OpenQA.Selenium.Chrome.ChromeDriverService = OpenQA.Selenium.Chrome.ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        ChromeDriverServiceMe.HideCommandPromptWindow = True
        driverOptionsMe.AddArgument("--headless")
        driverOptionsMe.AddArgument("--disable-gpu")
        driverOptionsMe.AddArgument("--window-size=1920,1080")
        driverOptionsMe.AddUserProfilePreference("credentials_enable_service", False) ' Απενεργοποίηση αποθήκευσης κωδικών
        driverOptionsMe.AddUserProfilePreference("profile.password_manager_enabled", False) ' Απενεργοποίηση password manager
        driverOptionsMe.AddUserProfilePreference("autofill.profile_enabled", False) ' Απενεργοποίηση autofill (διευθύνσεων)
        driverOptionsMe.AddUserProfilePreference("autofill.credit_card_enabled", False) ' Απενεργοποίηση autofill (πιστωτικών καρτών)
        driverOptionsMe.AddArgument("--disable-notifications") 'Απενεργοποίηση ειδοποιήσεων
        driverOptionsMe.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2) ' Απενεργοποιεί ειδοποιήσεις

        Dim driverMe As IWebDriver = New OpenQA.Selenium.Chrome.ChromeDriver(ChromeDriverServiceMe, driverOptionsMe)
        Dim js_script = DirectCast(driverMe, IJavaScriptExecutor)
        ' This 10-second wait is used only for the document.readyState checks; the other pauses
        ' are fixed sleeps.
        Dim wait_script = New WebDriverWait(driverMe, TimeSpan.FromSeconds(10))
        ' Failures in navigation or the page-load wait quit the browser and rethrow. The exception
        ' then passes through the click handler's Finally, which still restores the form.
        Try
            driverMe.Navigate.GoToUrl("https://www.idika.org.gr/EfkaServices/Application/MyDashboard.aspx")

            'Tαυτοποίηση taxisnet
            Dim myButton As IWebElement = driverMe.FindElement(By.Id("ContentPlaceHolder1_btnGGPSAuth_I"))
            ' The authentication button is clicked through JavaScript on the found element, not
            ' through the WebDriver Click.
            js_script.ExecuteScript("arguments[0].click();", myButton) ' Εκτέλεση JavaScript για κλικ στο κουμπί
            wait_script.Until(Function(d) DirectCast(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
        Catch ex As Exception
            driverMe.Quit()
            Throw
        End Try

        ' From here on, each step that fails shows a message, quits the browser and returns
        ' instead of rethrowing. The password is assigned to the field's value through JavaScript,
        ' while the username is typed with SendKeys; both are decrypted only at this point.
        Try
            driverMe.FindElement(By.Id("j_username")).Clear()
            driverMe.FindElement(By.Id("j_username")).SendKeys(DecryptMe(ActiveUserInfo.Codes_AADE_Username))
            driverMe.FindElement(By.Id("j_password")).Clear()
            js_script.ExecuteScript("arguments[0].value = arguments[1];", driverMe.FindElement(By.Name("j_password")), DecryptMe(ActiveUserInfo.Codes_AADE_Password))
            driverMe.FindElement(By.Id("btn-login-submit")).Click()
        Catch ex As Exception
            MsgBox("Πρόβλημα στην εισαγωγή διαπιστευτηρίων. Η διαδικασία θα διακοπεί.", vbCritical, "Ξαναπροσπαθήστε")
            driverMe.Quit()
            Exit Sub
        End Try
        ' A fixed pause of CommandsSettings_SeleniumWaitTime lets the login finish first.
        ' FindElement does not wait by itself, so a value that is too short ends in the catch
        ' below.
        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        Try
            driverMe.FindElement(By.Id("btn-submit")).Click()
        Catch ex As Exception
            MsgBox("Πρόβλημα στην αποδοχή όρων. Η διαδικασία θα διακοπεί.", vbCritical, "Ξαναπροσπαθήστε")
            driverMe.Quit()
            Exit Sub
        End Try
        Try
            wait_script.Until(Function(d) DirectCast(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
        Catch ex As Exception
            driverMe.Quit()
            Throw
        End Try
        Try
            'ΕΙΣΑΓΩΓΗ ΑΜΚΑ
            driverMe.FindElement(By.Id("ContentPlaceHolder1_ASPxFormLayout1_ASPxFormLayout1_E1AMKA_I")).SendKeys(ActiveUserInfo.AMKA)
            driverMe.FindElement(By.Id("ContentPlaceHolder1_ASPxFormLayout1_ASPxFormLayout1_E2btnEisodos_CD")).Click()
        Catch ex As Exception
            MsgBox("Πρόβλημα στην εισαγωγή ΑΜΚΑ. Η διαδικασία θα διακοπεί.", vbCritical, "Ξαναπροσπαθήστε")
            driverMe.Quit()
            Exit Sub
        End Try
        ' After the AMKA is submitted, the pause is the configured time plus 3000 ms, e.g. 2000
        ' becomes 5000 ms, before the result labels are read.
        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime + 3000)

        'ΑΝΤΛΗΣΗ ΠΛΗΡΟΦΟΡΙΩΝ
        'ασφαλισμενος/μη ασφαλισμένος
        Try
            Dim tempAsfalistikiIkanotitaStatus As String = driverMe.FindElement(By.Id("ContentPlaceHolder1_panelAsfIkan_ASPxFormLayout3_labelAsfIkanStatusText")).Text
            ' Only the exact texts ΑΣΦΑΛΙΣΜΕΝΟΣ or ΑΣΦΑΛΙΣΜΕΝΗ count as insured. Any other text,
            ' including an empty label, stores False.
            Select Case tempAsfalistikiIkanotitaStatus
                Case "ΑΣΦΑΛΙΣΜΕΝΟΣ", "ΑΣΦΑΛΙΣΜΕΝΗ"
                    ActiveUserInfo.AsfalistikiEnimerotita_Active = True
                Case Else
                    ActiveUserInfo.AsfalistikiEnimerotita_Active = False
            End Select
        Catch ex As Exception
            MsgBox("Πρόβλημα κατά την άντληση στοιχείων (κατάσταση). Η διαδικασία θα διακοπεί.", vbCritical, "Ξαναπροσπαθήστε")
            driverMe.Quit()
            Exit Sub
        End Try
        'ασφαλισμένος έως...
        Try
            Dim tempDateExes As String = driverMe.FindElement(By.Id("ContentPlaceHolder1_panelAsfIkan_ASPxFormLayout3_labelInsuredUntil")).Text
            ' Text that is not a date leaves the previously stored expiry date untouched.
            If IsDate(tempDateExes) Then
                ActiveUserInfo.AsfalistikiEnimerotita_ActiveUpTo = CDate(tempDateExes)
            End If
        Catch ex As Exception
            MsgBox("Πρόβλημα κατά την άντληση στοιχείων (ημερομηνία έως...). Η διαδικασία θα διακοπεί.", vbCritical, "Ξαναπροσπαθήστε")
            driverMe.Quit()
            Exit Sub
        End Try
        'έμμεσα μέλη
        Try
            Dim tempEmmesaList As List(Of DataAsfalistikiIkanotitaEmmesa) = ActiveUserInfo.AsfalistikiEnimerotita_EmmesaList
            Dim tempNewEmmesaList As New List(Of DataAsfalistikiIkanotitaEmmesa)
            ' Dependant rows are matched by the id prefix of the grid's data rows. If no row
            ' matches, the new list is empty and the stored list is cleared.
            Dim tempEmmesaListRecords As System.Collections.ObjectModel.ReadOnlyCollection(Of IWebElement) = driverMe.FindElements(By.XPath("//tr[starts-with(@id,'ContentPlaceHolder1_panelAsfIkan_GridDependants_DXDataRow')]"))
            For Each tempIWebElementLine As IWebElement In tempEmmesaListRecords
                Dim tempCells As System.Collections.ObjectModel.ReadOnlyCollection(Of IWebElement) = tempIWebElementLine.FindElements(By.TagName("td"))
                Dim tempSurname As String = tempCells(0).Text.Trim
                Dim tempFirstname As String = tempCells(1).Text.Trim
                Dim tempBirthDate As String = tempCells(2).Text.Trim
                Dim imgElement As IWebElement = tempCells(3).FindElement(By.TagName("img"))
                Dim imgSrc As String = imgElement.GetAttribute("src")
                Dim newRecord As New DataAsfalistikiIkanotitaEmmesa
                newRecord.Surname = tempSurname
                newRecord.Firstname = tempFirstname
                ' CDate throws on a birth cell that is not a date. That aborts the whole
                ' dependants step before the stored list is touched.
                newRecord.BirthDate = CDate(tempBirthDate)
                ' The image source in the fourth cell decides Active: pok.png means active and any
                ' other image means inactive. A cell without an img element throws.
                If imgSrc.Contains("pok.png") Then 'KANTALIE GREEN
                    newRecord.Active = True
                Else 'KANTALIE RED
                    newRecord.Active = False
                End If
                tempNewEmmesaList.Add(newRecord)
            Next
            ' The stored list is emptied and refilled in place, so ActiveUserInfo keeps the same
            ' list instance. This happens only after every row parsed.
            tempEmmesaList.Clear()
            tempEmmesaList.AddRange(tempNewEmmesaList)
            tempEmmesaList = Nothing
        Catch ex As Exception
            MsgBox("Πρόβλημα κατά την άντληση στοιχείων (έμμεσα μέλη). Η διαδικασία θα διακοπεί.", vbCritical, "Ξαναπροσπαθήστε")
            driverMe.Quit()
            Exit Sub
        End Try

        'ΚΛΕΙΣΙΜΟ BROWSER
        driverMe.Quit()

        'ΕΝΗΜΕΡΩΣΗ ΗΜΕΡΟΜΗΝΙΑΣ ΤΕΛΕΥΤΑΙΑΣ ΕΝΗΜΕΡΩΣΗΣ
        ActiveUserInfo.AsfalistikiEnimerotita_LastUpdate = Date.Now
        HasChanges = True
        ' When save-on-exit is off, the data is exported immediately; otherwise only HasChanges
        ' records the change.
        If CommandsSettings_SaveOnExit = False Then ExportAll(False)
        ' Repeats the load sequence so the labels and list show the freshly stored values.
        ClearAll()
        ReadInfo()

    End Sub

    Private Sub StartProcedureToolStripButton_Click(sender As Object, e As EventArgs) Handles StartProcedureToolStripButton.Click
        ' The form stays disabled with a wait cursor and wait window for the whole blocking run.
        ' The Finally undoes all three even when the scrape throws.
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        Wait.DisplayWait("getinfo", True)

        Try
            SeleniumOps_CheckAsfalistikiIkanotita()
        Finally
            Wait.Close()
            Me.Enabled = True
            Me.Cursor = Cursors.Default
            Me.Focus()
        End Try
    End Sub

    Private Sub CheckAsfalistikiIkanotita_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Pressing Escape closes the form.
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
