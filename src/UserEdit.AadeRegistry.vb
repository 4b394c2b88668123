' Signs in to the tax registry web app in a Chrome session driven by Selenium, using the Taxisnet
' username and password typed on this form, and copies the person's registry, contact and IBAN
' details into the form through UserEdit_Fields.FillNewField. Control runs in one fixed order:
' credential check, browser start, keyboard login, login-error check, then one page per tab read
' field by field, then browser shutdown. Each field is read inside its own Try, so a missing or
' unreadable input skips only that field. An outer handler quits the browser and restores the form
' or closes the wait dialog before rethrowing, so the caller still gets the exception.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports System.Text.RegularExpressions

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False when the credentials are empty or the site shows a login error, and True once
    ''' all three tabs have been read; any other failure is rethrown after cleanup. Inputs that
    ''' cannot be read are skipped and their fields keep their old values, so True does not mean
    ''' every field was filled.
    ''' </summary>
    Private Function SeleniumOps_AADENewInfo() As Boolean
        ' Both boxes must be non-empty because the login is typed from them; when either is empty
        ' the browser is never started.
        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Δεν έχουν συμπληρωθεί κωδικοί Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Return False
        End If

        ' The wait cursor stays on for the whole run; each exit path below either resets it or
        ' closes the wait dialog. DisableCapsLock is called before any keystrokes are sent to the
        ' browser.
        Cursor = Cursors.WaitCursor : DisableCapsLock()

        ' The browser binary and the driver come from the configured paths ChromeEXEPath and
        ' ChromeDriverEXEPath.
        Dim AADEComRegChromeOptions As New ChromeOptions() With {.BinaryLocation = ChromeEXEPath}
        Dim AADEComRegchromeDriverService As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        AADEComRegchromeDriverService.HideCommandPromptWindow = True
        AADEComRegChromeOptions.AddArgument("--start-maximized")
        ' Turning off the password manager and autofill keeps the browser from offering or filling
        ' saved values in the login fields that the keystrokes below type into.
        AADEComRegChromeOptions.AddUserProfilePreference("credentials_enable_service", False)
        AADEComRegChromeOptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        AADEComRegChromeOptions.AddUserProfilePreference("autofill.profile_enabled", False)
        AADEComRegChromeOptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        AADEComRegChromeOptions.AddArgument("--disable-notifications")
        ' A value of 2 for this content setting blocks notifications, backing up the
        ' --disable-notifications switch.
        AADEComRegChromeOptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        ' Dropping the enable-automation switch and the automation extension removes Chrome's
        ' notice that it is controlled by automated test software.
        AADEComRegChromeOptions.AddExcludedArgument("enable-automation")
        AADEComRegChromeOptions.AddAdditionalOption("useAutomationExtension", False)
        ' Both are declared outside the Try so the outer Catch can reach them; AADEComRegWaitShown
        ' tells that Catch whether the wait dialog needs closing or the form needs restoring.
        Dim AADEComRegUserPasteDriver As IWebDriver = Nothing
        Dim AADEComRegWaitShown As Boolean = False
        Try
        AADEComRegUserPasteDriver = New ChromeDriver(AADEComRegchromeDriverService, AADEComRegChromeOptions)
        ' One 10-second wait is reused for both readyState checks; if a page is not complete in
        ' time, Until throws and control goes to the outer Catch.
        Dim AADEComRegUserPasteDriverWebDriverWait As New WebDriverWait(AADEComRegUserPasteDriver, TimeSpan.FromSeconds(10))

        AADEComRegUserPasteDriver.Navigate().GoToUrl("https://www1.aade.gr/saadeapps3/comregistry")
        AADEComRegUserPasteDriverWebDriverWait.Until(Function(d) CType(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")

        ' SendKeys types into whichever window is in front, not through the driver, so this relies
        ' on the new browser window having focus with the username input active. TAB moves to the
        ' password input and ENTER submits the form. Both values pass through
        ' GetPassWithoutSpecialChars before being typed.
        SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisUsernameTextBox.Text))
        SendKeys.Send("{TAB}")
        SendKeys.SendWait(GetPassWithoutSpecialChars(UserTaxisPasswordTextBox.Text))
        SendKeys.SendWait("{ENTER}")
        ' The login page stays loaded until the reply comes, so the pause gives the reply page
        ' time to replace it before readyState is read.
        System.Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        ' Once the reply page has loaded, the error label below decides whether the login failed.
        AADEComRegUserPasteDriverWebDriverWait.Until(Function(d) CType(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")

        '   -----------------------------------------------------------------------------------
        '   Σελίδα σύνδεσης (wrong username or wrong password occurred)
        '   -----------------------------------------------------------------------------------
        Try
            ' FindElement throws NoSuchElementException when no "#errDiv label.error" exists; that
            ' exception is the success path and the empty Catch below swallows it. When the label
            ' exists, its text is the site's own message and is shown to the user. Exceptions of
            ' any other type go to the outer Catch.
            Dim AADEComRegWrongUserPass_ErrDivLabelElement As IWebElement = AADEComRegUserPasteDriver.FindElement(By.CssSelector("#errDiv label.error"))
            Dim AADEComRegWrongUserPass_ErrDivLabelElementText As String = AADEComRegWrongUserPass_ErrDivLabelElement.Text.Trim()
            ' The browser is closed and the form restored before the message box appears. The wait
            ' dialog has not been shown yet at this point, so nothing else needs undoing.
            AADEComRegUserPasteDriver.Quit() : Cursor = Cursors.Default : Activate() : Focus()
            MsgBox(AADEComRegWrongUserPass_ErrDivLabelElementText, MsgBoxStyle.Critical, "Λανθασμένα στοιχεία πρόσβασης") : Return False
        Catch ex As NoSuchElementException
        End Try

        ' The admin menu item decides whether the browser stays visible; when it is unchecked, the
        ' browser is minimized, the wait dialog is shown with this form as its caller, and the
        ' flag is set for the outer Catch.
        If Not MainWindow.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.Checked Then
            AADEComRegUserPasteDriver.Manage().Window.Minimize() : Wait.CallerForm = Me : Wait.DisplayWait("getinfo", False) : AADEComRegWaitShown = True
        End If

        '   ------------------------
        '   Καρτέλα ΜΗΤΡΩΟΣ ΦΥΣΙΚΟΥ
        '   ------------------------

        AADEComRegUserPasteDriver.Navigate().GoToUrl("https://www1.aade.gr/saadeapps3/comregistry/#!/mhtrwofusikouhistory")
        ' Moving between tabs changes only the part of the address after "#", so the document is
        ' not reloaded and readyState would already read "complete". The fixed pause
        ' CommandsSettings_SeleniumWaitTime is all that gives the tab time to render; if it is too
        ' short, inputs are not found or are still empty.
        System.Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        ' Each field follows the same pattern: find the input by its ng-model attribute, read its
        ' current "value" attribute, and pass it with the name of the target control to
        ' FillNewField. Any exception in the block skips only this field.
        Try  ' AFM
            Dim AADEComRegUserAFMInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.afm']"))
            Dim AADEComRegUserAFMInputWebElementText As String = AADEComRegUserAFMInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserAFMTextBox", AADEComRegUserAFMInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' DOY
            Dim AADEComRegUserDOYInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.armodiadoy']"))
            Dim AADEComRegUserDOYInputWebElementText As String = AADEComRegUserDOYInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserDOYTextBox",
                                    AADEComRegUserDOYInputWebElementText)
        Catch ex As Exception
        End Try

        ' The input holds surname and first name together; the same text goes to
        ' GetUserSurnameOrName once with "s" for the surname box and once with "f" for the
        ' first-name box. The father and mother blocks below repeat this.
        Try  ' Επώνυμο, Όνομα
            Dim AADEComRegUserEponOnomInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.epwnymoa']"))
            Dim AADEComRegUserEponOnomInputWebElementText As String = AADEComRegUserEponOnomInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserEponimoTextBox",
                                    GetUserSurnameOrName(AADEComRegUserEponOnomInputWebElementText, "s"))
            UserEdit_Fields.FillNewField("UserOnomaTextBox",
                                    GetUserSurnameOrName(AADEComRegUserEponOnomInputWebElementText, "f"))
        Catch ex As Exception
        End Try

        Try  ' Επώνυμο, Όνομα πατρός
            Dim AADEComRegUserEponOnomPatroosInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.epwnymob']"))
            Dim AADEComRegUserEponOnomPatroosInputWebElementText As String = AADEComRegUserEponOnomPatroosInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserEponimoPateraTextBox",
                                    GetUserSurnameOrName(AADEComRegUserEponOnomPatroosInputWebElementText, "s"))
            UserEdit_Fields.FillNewField("UserOnomaPateraTextBox",
                                    GetUserSurnameOrName(AADEComRegUserEponOnomPatroosInputWebElementText, "f"))
        Catch ex As Exception
        End Try

        Try  ' Επώνυμο, Όνομα μητρός
            Dim AADEComRegUserEponOnomMitrosInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.epwnymoc']"))
            Dim AADEComRegUserEponOnomMitrosInputWebElementText As String = AADEComRegUserEponOnomMitrosInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserEponimoMiterasTextBox",
                                    GetUserSurnameOrName(AADEComRegUserEponOnomMitrosInputWebElementText, "s"))
            UserEdit_Fields.FillNewField("UserOnomaMiterasTextBox",
                                    GetUserSurnameOrName(AADEComRegUserEponOnomMitrosInputWebElementText, "f"))
        Catch ex As Exception
        End Try

        ' The date is passed as the raw text shown on the page; FillNewField receives it as a
        ' string for the DateTimePicker control.
        Try  ' Ημερομηνία γέννησης
            Dim AADEComRegUserΗμερομηνία_ΓέννησηςInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.hmgennhshs']"))
            Dim AADEComRegUserΗμερομηνία_ΓέννησηςInputWebElementText As String =
                AADEComRegUserΗμερομηνία_ΓέννησηςInputWebElement.GetAttribute("value")
            UserEdit_Fields.FillNewField("UserHmerominiaGennisisDateTimePicker",
                                    AADEComRegUserΗμερομηνία_ΓέννησηςInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' Τόπος γέννησης
            Dim AADEComRegUserTopos_GennisisInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.xwragennhshs']"))
            Dim AADEComRegUserTopos_GennisisInputWebElementText As String = AADEComRegUserTopos_GennisisInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserToposGennisisTextBox",
                                    AADEComRegUserTopos_GennisisInputWebElementText)
        Catch ex As Exception
        End Try

        Try ' Υπηκοότητα
            Dim AADEComRegUserForeign_NationalityWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.yphkoothta']"))
            Dim AADEComRegUserForeign_NationalityWebElementText As String = AADEComRegUserForeign_NationalityWebElement.
                GetAttribute("value")
            ' The comparison is exact and case-sensitive. "ΕΛΛΗΝΙΚΗ" leaves the foreigner field
            ' untouched, while any other value, including an empty one, is written to it.
            If AADEComRegUserForeign_NationalityWebElementText <> "ΕΛΛΗΝΙΚΗ" Then
                UserEdit_Fields.FillNewField("UserForeigner_NationalityTextBox",
                                    AADEComRegUserForeign_NationalityWebElementText)
            End If
        Catch ex As Exception
        End Try

        Try  ' Οικ. κατάσταση
            Dim AADEComRegUserΟικ_ΚατάστασηInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.oikogkatastash']"))
            Dim AADEComRegUserΟικ_ΚατάστασηInputWebElementText As String = AADEComRegUserΟικ_ΚατάστασηInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserFamilyStatusComboBox",
                                    AADEComRegUserΟικ_ΚατάστασηInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' Κατοικία (Οδός-ΤΚ-Πόλη)
            Dim AADEComRegUserΚατοικίαInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.dieykatoikias']"))
            Dim AADEComRegUserΚατοικίαInputWebElementText As String = AADEComRegUserΚατοικίαInputWebElement.
                GetAttribute("value")
            If AADEComRegUserΚατοικίαInputWebElementText <> "" Then
                ' The address arrives as one line such as "ΟΔΟΣ 12 ΤΚ:12345 ΠΟΛΗ". The index of "
                ' ΤΚ:" splits it into the street "ΟΔΟΣ 12" and the remainder "ΤΚ:12345 ΠΟΛΗ". If "
                ' ΤΚ:" is absent, IndexOf gives -1, Substring throws, and no address field is
                ' filled.
                Dim AADEComRegUserHomeInfoSep As Integer = AADEComRegUserΚατοικίαInputWebElementText.IndexOf(" ΤΚ:")
                Dim AADEComRegUserHomeInfoStreet As String = AADEComRegUserΚατοικίαInputWebElementText.Substring(0,
                    AADEComRegUserHomeInfoSep).Trim
                Dim AADEComRegUserHomeInfoPostCode_City_As_String As String =
                    AADEComRegUserΚατοικίαInputWebElementText.Substring(AADEComRegUserHomeInfoSep + 1).Trim
                ' Splitting on single spaces gives "ΤΚ:12345" first, which is stripped to the
                ' postcode "12345". The remaining pieces are joined back with spaces into the
                ' city, so a city of several words such as "ΝΕΑ ΠΟΛΗ" stays whole.
                Dim AADEComRegUserHomeInfoPostCode_City_As_StringArray As String() =
                    AADEComRegUserHomeInfoPostCode_City_As_String.Split(" "c)
                Dim AADEComRegUserHomeInfoPostCode As String = AADEComRegUserHomeInfoPostCode_City_As_StringArray(
                    0).Replace("ΤΚ:", "").Trim
                Dim AADEComRegUserHomeInfoCity As String = String.Join(" ", AADEComRegUserHomeInfoPostCode_City_As_StringArray,
                    1, AADEComRegUserHomeInfoPostCode_City_As_StringArray.Length - 1).Trim
                ' The lazy first group takes the street name, then one or more spaces, then a
                ' final token that starts with digits. "ΟΔΟΣ 12" gives "ΟΔΟΣ" and "12", and "ΟΔΟΣ
                ' 12Α" gives "12Α". Text with no such final token, such as "ΟΔΟΣ" or "ΟΔΟΣ 12-14",
                ' goes whole into the street box and leaves the number box alone.
                Dim AADEComRegMatch As Match = Regex.Match(AADEComRegUserHomeInfoStreet, "^(.*?)[ ]+(\d+\w*)$")
                If AADEComRegMatch.Success Then
                    UserEdit_Fields.FillNewField("UserKatoikiaOdosTextBox", AADEComRegMatch.Groups(1).Value.Trim)
                    UserEdit_Fields.FillNewField("UserKatoikiaArithmosTextBox", AADEComRegMatch.Groups(2).Value.Trim)
                Else
                    UserEdit_Fields.FillNewField("UserKatoikiaOdosTextBox", AADEComRegUserHomeInfoStreet)
                End If
                ' The postcode and city are written whether or not the street split matched.
                UserEdit_Fields.FillNewField("UserKatoikiaTKTextBox", AADEComRegUserHomeInfoPostCode)
                UserEdit_Fields.FillNewField("UserKatoikiaPoliTextBox", AADEComRegUserHomeInfoCity)
            End If
        Catch ex As Exception
        End Try

        Try  ' Είδος ταυτότητας
            Dim AADEComRegUserΕίδος_ΤαυτότηταςInputWebElement As IWebElement =
                AADEComRegUserPasteDriver.FindElement(By.XPath("//input[@ng-model='mhtrwofusikou.eidostaytothtas']"))
            Dim AADEComRegUserΕίδος_ΤαυτότηταςInputWebElementText As String =
                AADEComRegUserΕίδος_ΤαυτότηταςInputWebElement.GetAttribute("value")
            UserEdit_Fields.FillNewField("UserEidosTautotitasComboBox",
                                    AADEComRegUserΕίδος_ΤαυτότηταςInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' ΑΡ. ΤΑΥΤΟΤ.
            Dim AADEComRegUserΑΤInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.artaytothtas']"))
            Dim AADEComRegUserΑΤInputWebElementText As String = AADEComRegUserΑΤInputWebElement.GetAttribute("value")
            UserEdit_Fields.FillNewField("UserADTTextBox",
                                    AADEComRegUserΑΤInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' Ημερομηνία έκδοσης
            Dim AADEComRegUserΗμερομηνία_ΕκδόσηςInputWebElement As IWebElement =
                AADEComRegUserPasteDriver.FindElement(By.XPath("//input[@ng-model='mhtrwofusikou.hmekdoshs']"))
            Dim AADEComRegUserΗμερομηνία_ΕκδόσηςInputWebElementText As String =
                AADEComRegUserΗμερομηνία_ΕκδόσηςInputWebElement.GetAttribute("value")
            UserEdit_Fields.FillNewField("UserHmerominiaEkdosisDateTimePicker",
                                    AADEComRegUserΗμερομηνία_ΕκδόσηςInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' Εκδούσα αρχή
            Dim AADEComRegUserΕκδούσα_ΑρχήInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.ekdoysaarxh']"))
            Dim AADEComRegUserΕκδούσα_ΑρχήInputWebElementText As String = AADEComRegUserΕκδούσα_ΑρχήInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserEkdousaArxiTextBox",
                                    AADEComRegUserΕκδούσα_ΑρχήInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' Ημερομηνία Θανάτου
            Dim AADEComRegUserΗμερομηνία_ΘανάτουInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='mhtrwofusikou.hmthanatoy']"))
            Dim AADEComRegUserΗμερομηνία_ΘανάτουInputWebElementText As String =
                AADEComRegUserΗμερομηνία_ΘανάτουInputWebElement.GetAttribute("value")
            UserEdit_Fields.FillNewField("UserHmerominiaThanatouDateTimePicker",
                                    AADEComRegUserΗμερομηνία_ΘανάτουInputWebElementText)
        Catch ex As Exception
        End Try

        '   -------------------
        '   Καρτέλα ΕΠΙΚΟΙΝΩΝΙΑΣ
        '   -------------------

        AADEComRegUserPasteDriver.Navigate().GoToUrl("https://www1.aade.gr/saadeapps3/comregistry/#!/mhtrwoepikoinwnias")
        ' The contact tab has the same fixed pause for the same reason, and its inputs use the
        ' ldapinfo model instead of mhtrwofusikou.
        System.Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        Try  ' E-Mail
            Dim AADEComRegUserE_MailInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='ldapinfo.mail']"))
            Dim AADEComRegUserE_MailInputWebElementText As String = AADEComRegUserE_MailInputWebElement.GetAttribute("value")
            UserEdit_Fields.FillNewField("UserEmailTextBox", AADEComRegUserE_MailInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' Κινητό
            Dim AADEComRegUserΚινητόInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='ldapinfo.mobilenumber']"))
            Dim AADEComRegUserΚινητόInputWebElementText As String = AADEComRegUserΚινητόInputWebElement.GetAttribute("value")
            UserEdit_Fields.FillNewField("UserKinitoTextBox", AADEComRegUserΚινητόInputWebElementText)
        Catch ex As Exception
        End Try

        Try  ' Οικ. Τηλέφωνο
            Dim AADEComRegUserΟικ_ΤηλέφωνοInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='ldapinfo.phonenumber']"))
            Dim AADEComRegUserΟικ_ΤηλέφωνοInputWebElementText As String = AADEComRegUserΟικ_ΤηλέφωνοInputWebElement.
                GetAttribute("value")
            UserEdit_Fields.FillNewField("UserKatoikiaStatheroTextBox", AADEComRegUserΟικ_ΤηλέφωνοInputWebElementText)
        Catch ex As Exception
        End Try

        '   ----------
        '   Καρτέλα IBAN
        '   ----------
        AADEComRegUserPasteDriver.Navigate().GoToUrl("https://www1.aade.gr/saadeapps3/comregistry/#!/mhtrwoiban")
        ' The IBAN tab is read the same way, from the ibaninfo model.
        System.Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        Try  ' IBAN
            Dim AADEComRegUserIBANInputWebElement As IWebElement = AADEComRegUserPasteDriver.FindElement(
                By.XPath("//input[@ng-model='ibaninfo.iban']"))
            Dim AADEComRegUserIBANInputWebElementText As String = AADEComRegUserIBANInputWebElement.GetAttribute("value")
            UserEdit_Fields.FillNewField("UserIBANTextBox", AADEComRegUserIBANInputWebElementText)
        Catch ex As Exception
        End Try

        '   -----
        '   ΤΕΛΟΣ
        '   -----

        AADEComRegUserPasteDriver.Quit()

        ' The same menu check chooses the cleanup. When the wait dialog was shown it is closed;
        ' otherwise the cursor is reset, the form is enabled, and the form is brought forward over
        ' the browser.
        If Not MainWindow.AdminTools_ShowSeleniuimBrowserToolStripMenuItem.Checked Then
            Wait.CloseWait()
        Else
            Cursor = Cursors.Default : Enabled = True : Activate() : Focus()
        End If
        Return True
        Catch AADEComRegEx As Exception
            ' Quit has its own Try so that an error while closing a broken session cannot replace
            ' the exception being handled.
            Try
                If AADEComRegUserPasteDriver IsNot Nothing Then AADEComRegUserPasteDriver.Quit()
            Catch
            End Try
            ' The flag, not the menu item, decides here, because the failure may have happened
            ' before the wait dialog was shown.
            If AADEComRegWaitShown Then
                Wait.CloseWait()
            Else
                Cursor = Cursors.Default : Enabled = True : Activate() : Focus()
            End If
            ' Throw with no operand rethrows the original exception with its stack trace, so the
            ' caller sees the real cause of the failure.
            Throw
        End Try
    End Function
End Class
