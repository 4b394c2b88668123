' A manual test harness that runs an embedded Gecko browser and drives pages from menu commands,
' logging each step to InfoListBox. The browser's Load event calls SetFirefoxSettings, and
' DocumentCompleted logs each loaded page and refreshes the back and forward buttons. Each Order_
' command asks for its inputs through InputBox and finds a DOM element by ID, name, tag, class or
' href. It then fills, clicks, selects or submits that element and passes a COMMAND line to
' AddLogInfo, with the exception message added on failure. The log can be cleared back to its
' default reference lines, annotated, and saved to a text file whose name is remembered in
' thefilename.
Imports Gecko
Imports Gecko.DOM
Imports System.Windows.Forms
Public Class Admin_TestBrowser

    ''' <summary>
    ''' The last name entered in the save prompt, offered as that prompt's default on the next save;
    ''' it starts empty and is kept only while the form is open.
    ''' </summary>
    Dim thefilename As String = ""
    Private Sub SetFirefoxSettings()
        '---FIREFOX INITIALIZE OPTIONS----
        Dim ua = "Mozilla/5.0 (Windows NT 10.0; Win64; x64; rv:73.0) Gecko/20100101 Firefox/73.0"
        ' Initialization runs before the preference writes below, because those preferences belong
        ' to the engine it starts; the engine folder is the string RealDirectoryPath() returns
        ' with "firefox" appended directly, with no separator added here.
        Gecko.Xpcom.Initialize(RealDirectoryPath() & "firefox")
        ' Every page then receives this fixed user-agent string instead of the engine's own.
        Gecko.GeckoPreferences.User("general.useragent.override") = ua
        Gecko.GeckoPreferences.User("privacy.popups.showBrowserMessage") = True
        Gecko.GeckoPreferences.User("browser.download.manager.showAlertOnComplete") = True
    End Sub

    Private Sub GoBackToolStripButton_Click(sender As Object, e As EventArgs) Handles GoBackToolStripButton.Click
        '---GOBACK---
        TestingGeckoWebBrowser.GoBack()
    End Sub

    Private Sub GoForwardToolStripButton_Click(sender As Object, e As EventArgs) Handles GoForwardToolStripButton.Click
        '---GOFORWARD
        TestingGeckoWebBrowser.GoForward()
    End Sub

    Private Sub Admin_TestBrowser_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '---CLEARS CACHE IN CLOSE---
        CookieManager.RemoveAll()
        Cache.ImageCache.ClearCache(True)
    End Sub

    Private Sub Admin_TestBrowser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list is emptied first so the default reference lines always sit at the top of the
        ' log.
        InfoListBox.Items.Clear()
        AddDefaultInfoToListbox()

        ' Both buttons stay disabled until the first DocumentCompleted sets them from CanGoBack
        ' and CanGoForward.
        GoBackToolStripButton.Enabled = False
        GoForwardToolStripButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds one log line by adding a prefix chosen by mode: 0 adds none, 1 adds "URL: ", 2 adds
    ''' "DOCUMENT TITLE: " and 3 adds "COMMAND: ". For example, AddLogInfo(2, "Home") adds "DOCUMENT
    ''' TITLE: Home". Any other mode matches no case and adds an empty line.
    ''' </summary>
    Private Sub AddLogInfo(mode As Byte, Optional thetext As String = "")
        '---ADDS LOG INFO '
        Dim theobject As String = ""
        Select Case mode
            Case 0 '---simple info---'
                theobject = thetext
            Case 1 '---URL---'
                theobject = "URL: " & thetext
            Case 2 '---DocumentTitle---'
                theobject = "DOCUMENT TITLE: " & thetext
            Case 3 '---COMMANDS---'
                theobject = "COMMAND: " & thetext
        End Select
        InfoListBox.Items.Add(theobject)
    End Sub

    ''' <summary>
    ''' Shared by Load and the Clear button, so a cleared log always gets the same reference lines
    ''' back.
    ''' </summary>
    Private Sub AddDefaultInfoToListbox()
        '---ADD DEFAULT INFO ABOUT KNOWN COMMANDS---'
        With InfoListBox
            .Items.Add("--ΠΛΗΡΟΦΟΡΙΕΣ ΠΑΚΕΤΟΥ ΕΙΣΟΔΟΥ ΚΩΔΙΚΩΝ---")
            .Items.Add("ServiceCommand_Taxisnet_LoginFromOtherServices: j_username + j_password")
            .Items.Add("LoginFromOtherServicesTypeA: (1) Classname=btn btn-default (3) Name=authorize")
            .Items.Add("LoginFromOtherServicesTypeB: (1) ID=Gsis.OAuth2 (3) Classname=btn btn-primary submit-button")
            .Items.Add("LoginFromOtherServicesTypeC: (1) Classname=ui-button-text ui-c (3) Name=authorize")
            .Items.Add("LoginFromOtherServicesTypeD: (1) LinkbyHREF=javascript:__doPostBack('ctl00$ctl00$ContentHolder$ContentHolder$UseGSISLink' (3) Name=authorize")
            .Items.Add("LoginFromOtherServicesTypeE: (1) LinkbyHREF=gsis/service2 (3) Name=authorize")
            .Items.Add("LoginFromOtherServicesTypeF: (1) Classname=login (3) Name=authorize")
            .Items.Add("Shift+Click για πληροφορίες Clicked Element")
            .Items.Add("---ΤΕΛΟΣ ΠΛΗΡΟΦΟΡΙΩΝ---")
        End With
    End Sub

    Private Sub OpenURLToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenURLToolStripButton.Click
        '---SIMPLE NEW URL LOADER---'
        Dim theURL = InputBox("Γράψτε το URL για φόρτωση...", "Νέο URL", "")
        ' InputBox returns an empty string on Cancel as well as on blank input, so both end the
        ' command here; every other prompt in the form uses the same guard.
        If theURL = "" Then Exit Sub
        TestingGeckoWebBrowser.Navigate(theURL)
        ' This logs the text as typed; DocumentCompleted logs the URL the browser actually reached
        ' once the page finishes loading.
        AddLogInfo(1, theURL)
    End Sub

    Private Sub TestingGeckoWebBrowser_DocumentCompleted(sender As Object, e As Events.GeckoDocumentCompletedEventArgs) Handles TestingGeckoWebBrowser.DocumentCompleted
        '---ADDS INFO FOR EVERY NEW PAGE COMPLETED---'
        With TestingGeckoWebBrowser
            GoBackToolStripButton.Enabled = .CanGoBack
            GoForwardToolStripButton.Enabled = .CanGoForward
            ' Each completed load writes three lines in order: a separator, the current Url and
            ' the DocumentTitle.
            AddLogInfo(0, "---NEWPAGE---")
            AddLogInfo(1, .Url.ToString)
            AddLogInfo(2, .DocumentTitle)
        End With
    End Sub

    Private Sub TestingGeckoWebBrowser_Load(sender As Object, e As DomEventArgs) Handles TestingGeckoWebBrowser.Load
        SetFirefoxSettings()
    End Sub

    Private Sub Order_FillTextbyIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_FillTextbyIDToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element ID", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                Dim theInput = .Document.GetElementById(theparameter)
                ' Writes a marker value rather than real data, so the filled field shows which
                ' lookup reached it: ID "user" gets the value "ID=user".
                theInput.SetAttribute("value", "ID=" & theparameter)
                ' Success is logged only when the lookup and the attribute write both return
                ' without an exception; any exception skips this line and goes to the catch.
                AddLogInfo(3, "FilltextbyID (" & theparameter & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "FilltextbyID (" & theparameter & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_FillTextbyNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_FillTextbyNameToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                ' First takes the earliest element with that name and throws on an empty result,
                ' so a name absent from the page lands in the catch and is logged as a failure.
                Dim theInput = .Document.GetElementsByName(theparameter).First
                ' The marker follows the same pattern as the ID version: name "q" gives the value
                ' "Name=q".
                theInput.SetAttribute("value", "Name=" & theparameter)
                AddLogInfo(3, "FilltextbyName (" & theparameter & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "FilltextbyName (" & theparameter & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_ClickImageByNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickImageByNameToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                ' Only the first element with this name is clicked; later duplicates cannot be
                ' reached through this command.
                .Document.GetElementsByName(theparameter).First.Click()
                AddLogInfo(3, "ClickImagebyName (" & theparameter & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "ClickImagebyName (" & theparameter & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub


    Private Sub Order_ClickImagebyIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickImagebyIDToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element ID", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                ' The found element is wrapped as an image element over its DomObject, and the
                ' click is sent through that wrapper.
                Dim theImage = New GeckoImageElement(.Document.GetElementById(theparameter).DomObject)
                theImage.Click()
                AddLogInfo(3, "ClickImagebyID (" & theparameter & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "ClickImagebyID (" & theparameter & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_FormsClickSubmitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_FormsClickSubmitToolStripMenuItem.Click
        Dim theparameter = InputBox("The Form #", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                ' CInt turns the typed number into an index into Document.Forms; text that is not
                ' a number throws inside the Try and is logged as a failure.
                Dim theform = CType(.Document.Forms(CInt(theparameter)), GeckoFormElement)
                theform.submit()
                AddLogInfo(3, "FormClickSubmit (#" & theparameter & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "FormClickSubmit (#" & theparameter & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_ClickButtonByIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickButtonByIDToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element ID", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                ' Same wrapping approach as the image click, with a button element wrapped around
                ' the DomObject.
                Dim theButton = New GeckoButtonElement(.Document.GetElementById(theparameter).DomObject)
                theButton.Click()
                AddLogInfo(3, "ClickButtonByID (" & theparameter & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "ClickButtonByID (" & theparameter & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub InfoListBox_DoubleClick(sender As Object, e As EventArgs) Handles InfoListBox.DoubleClick
        ' The selected text is placed in an editable InputBox so it can be copied; whatever is
        ' typed in that box is discarded.
        If InfoListBox.SelectedItems.Count > 0 Then InputBox("Το κείμενο που επιλέξατε", "Κείμενο", InfoListBox.SelectedItem.ToString)
    End Sub

    Private Sub InfoListBox_KeyUp(sender As Object, e As KeyEventArgs) Handles InfoListBox.KeyUp
        ' Delete removes only the selected entry, and this applies to the default reference lines
        ' as well as logged entries.
        If e.KeyCode = Keys.Delete Then If InfoListBox.SelectedIndex > -1 Then InfoListBox.Items.RemoveAt(InfoListBox.SelectedIndex)
    End Sub

    Private Sub Order_ClickButtonByNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickButtonByNameToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub
        ' The second prompt picks which of several same-named elements to use, counting from the
        ' default 0: order "1" with name "ok" clicks the second element named "ok".
        Dim theorder = InputBox("The Order Number", "Εισαγωγή στοιχείων", "0")
        If theorder = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                Dim theButton = New GeckoButtonElement(.Document.GetElementsByName(theparameter)(CInt(theorder)).DomObject)
                theButton.Click()
                AddLogInfo(3, "ClickButtonByName (" & theparameter & " / #" & theorder & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "ClickButtonByName (" & theparameter & " / #" & theorder & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_ClickButtonByTagNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickButtonByTagNameToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub
        Dim theorder = InputBox("The Order Number", "Εισαγωγή στοιχείων", "0")
        If theorder = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                ' Despite the "Element Name" prompt, the first value is passed as a tag name, for
                ' example "button" or "input".
                Dim theButton = New GeckoButtonElement(.Document.GetElementsByTagName(theparameter)(CInt(theorder)).DomObject)
                theButton.Click()
                AddLogInfo(3, "ClickButtonByTagName (" & theparameter & " / #" & theorder & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "ClickButtonByTagName (" & theparameter & " / #" & theorder & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_ClickButtonByClassNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickButtonByClassNameToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub
        Dim theorder = InputBox("The Order Number (99 for last)", "Εισαγωγή στοιχείων", "0")
        If theorder = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                Dim theorderNumeric = CInt(theorder)
                ' 99 is reserved to mean the last element of the class, so for a class with three
                ' elements, order 99 clicks the one at index 2. An element at index 99 itself
                ' cannot be chosen this way.
                If theorderNumeric = 99 Then
                    Dim theButton = New GeckoButtonElement(.Document.GetElementsByClassName(theparameter).Last.DomObject)
                    theButton.Click()
                Else
                    Dim theButton = New GeckoButtonElement(.Document.GetElementsByClassName(theparameter)(theorderNumeric).DomObject)
                    theButton.Click()
                End If
                AddLogInfo(3, "ClickButtonByClassName (" & theparameter & " / #" & theorder & ") ΕΠΙΤΥΧΙΑ")

            Catch ex As Exception
                AddLogInfo(3, "ClickButtonByClassName (" & theparameter & " / #" & theorder & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_ClickButtonByClassNameAndTextStringToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickButtonByClassNameAndTextStringToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub
        Dim theTextstring = InputBox("The Text String", "Εισαγωγή στοιχείων", "")
        If theTextstring = "" Then Exit Sub
        With TestingGeckoWebBrowser
            Try
                ' Walks the class matches from index 0 and clicks the first one whose TextContent
                ' equals the typed text exactly, with the same case and surrounding whitespace.
                Dim i As Integer = 0
                Do
                    Dim theButton = New GeckoButtonElement(.Document.GetElementsByClassName(theparameter)(i).DomObject)
                    If theButton.TextContent = theTextstring Then
                        theButton.Click()
                        AddLogInfo(3, "ClickButtonByClassName+TextString (" & theparameter & " + " & theTextstring & " βρέθηκε σε #" & i & ") ΕΠΙΤΥΧΙΑ")
                        ' Exit Sub ends the handler at the first match, so at most one element is
                        ' clicked.
                        Exit Sub
                    End If
                    i += 1
                Loop Until i = 100

                ' Reached only when none of the checked positions matched; a lookup exception goes
                ' to the catch instead.
                AddLogInfo(3, "ClickButtonByClassName+TextString (" & theparameter & " + " & theTextstring & ") ΔΕΝ ΒΡΕΘΗΚΕ 0-99")
            Catch ex As Exception
                AddLogInfo(3, "ClickButtonByClassName+TextString (" & theparameter & " + " & theTextstring & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_ClickLinkByHREFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickLinkByHREFToolStripMenuItem.Click
        Dim theparameter = InputBox("The link HREF", "Εισαγωγή στοιχείων", "") 'login-fe.taxisnet.gr/login/postLogin.htm

        If theparameter = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                Dim OrigLinks = .Document.GetElementsByTagName("a")
                For Each link In OrigLinks
                    ' The raw href attribute is compared as written in the markup, not as the
                    ' resolved absolute URL.
                    Dim theRef As String = link.GetAttribute("href")
                    If theRef IsNot Nothing Then
                        ' Anchors with a missing or empty href are skipped, so an empty attribute
                        ' never matches.
                        If theRef = "" Then Continue For
                        ' Equals is an exact, case-sensitive comparison: "gsis/service2" matches
                        ' an href of "gsis/service2" but not one that also carries the host part.
                        If theRef.Equals(theparameter) Then
                            ' Links are checked in document order and only the first match is
                            ' clicked.
                            link.Click()
                            AddLogInfo(3, "ClickLinkByHREF (" & theparameter & ") ΕΠΙΤΥΧΙΑ")
                            Exit Sub
                        End If
                    End If
                Next
                ' Logged only after every anchor has been checked without a match.
                AddLogInfo(3, "ClickLinkByHREF (" & theparameter & ") ΔΕΝ ΒΡΕΘΗΚΕ")

            Catch ex As Exception
                AddLogInfo(3, "ClickLinkByHREF (" & theparameter & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_ClickLinkByPartOfHREFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_ClickLinkByPartOfHREFToolStripMenuItem.Click
        '---Checks if the specific text is inside a link's HREF---'
        Dim theparameter = InputBox("The link HREF", "Εισαγωγή στοιχείων", "") 'login-fe.taxisnet.gr/login/postLogin.htm

        If theparameter = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                Dim OrigLinks = .Document.GetElementsByTagName("a")
                For Each link In OrigLinks
                    Dim theRef As String = link.GetAttribute("href")
                    If theRef IsNot Nothing Then
                        If theRef = "" Then Continue For
                        ' Contains is a case-sensitive substring test, so "service2" matches an
                        ' href of "gsis/service2"; the first anchor in document order that
                        ' contains the text is clicked.
                        If theRef.Contains(theparameter) Then
                            link.Click()
                            AddLogInfo(3, "ClickLinkByPartOfHREF (" & theparameter & ") ΕΠΙΤΥΧΙΑ")
                            Exit Sub
                        End If
                    End If
                Next
                AddLogInfo(3, "ClickLinkByPartOfHREF (" & theparameter & ") ΔΕΝ ΒΡΕΘΗΚΕ")

            Catch ex As Exception
                AddLogInfo(3, "ClickLinkByPartOfHREF (" & theparameter & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_CheckValuebySetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_CheckValuebySetToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub
        Dim theorder = InputBox("The Order Number", "Εισαγωγή στοιχείων", "0")
        If theorder = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                Dim theDropdownlist = New GeckoSelectElement(.Document.GetElementsByName(theparameter)(CInt(theorder)).DomObject)
                ' CStr(True) writes the string "True" as the checked attribute of the name match
                ' at the chosen order.
                theDropdownlist.SetAttribute("checked", CStr(True))
                AddLogInfo(3, "CheckValueBySetValue (" & theparameter & " / #" & theorder & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "CheckValueBySetValue (" & theparameter & " / #" & theorder & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_CheckValuebyClickToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_CheckValuebyClickToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub
        Dim theorder = InputBox("The Order Number", "Εισαγωγή στοιχείων", "0")
        If theorder = "" Then Exit Sub

        With TestingGeckoWebBrowser
            Try
                ' Unlike the version above, this one does not write an attribute; it sends a click
                ' to the chosen element and lets the page react to it.
                Dim theDropdownlist = New GeckoSelectElement(.Document.GetElementsByName(theparameter)(CInt(theorder)).DomObject)
                theDropdownlist.Click()
                AddLogInfo(3, "CheckValueByClick (" & theparameter & " / #" & theorder & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "CheckValueByClick (" & theparameter & " / #" & theorder & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_TaxisnetLogInFromOtherServicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_TaxisnetLogInFromOtherServicesToolStripMenuItem.Click
        Try
            With TestingGeckoWebBrowser
                ' Fields are found by the names j_username and j_password, and First takes the
                ' earliest of each.
                Dim theTextbox1 = .Document.GetElementsByName("j_username").First
                ' The values come from DecryptMe applied to the active user's stored codes.
                theTextbox1.SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_AADE_Username))
                Dim theTextbox2 = .Document.GetElementsByName("j_password").First
                theTextbox2.SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_AADE_Password))

                ' The submit always goes to the first form on the page, so the flow depends on
                ' that form being the one holding both fields.
                Dim theform = CType(.Document.Forms(0), GeckoFormElement)
                theform.submit()
                ' Any exception from a missing field, a missing form or the DecryptMe call is
                ' caught below and logged as a failure.
                AddLogInfo(3, "LoginFromOtherServices ΕΠΙΤΥΧΙΑ")
            End With

        Catch ex As Exception
            AddLogInfo(3, "LoginFromOtherServices ΑΠΟΤΥΧΙΑ: " & ex.Message)
        End Try
    End Sub

    Private Sub Order_KEAOLoginFromOtherServicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_KEAOLoginFromOtherServicesToolStripMenuItem.Click
        Try
        With TestingGeckoWebBrowser
            '--SIMPLE TO LOG IN USING KEAO LOGIN FROM OTHER SERVICES PAGE---'

            Dim theTextbox1 = .Document.GetElementById("j_username")
            ' This variant finds both fields by ID instead of by name and uses the user's KEAO
            ' codes; the submit below again uses the first form.
            theTextbox1.SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_KEAO_Username))
            Dim theTextbox2 = .Document.GetElementById("j_password")
            theTextbox2.SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_KEAO_Password))

            Dim theform = CType(.Document.Forms(0), GeckoFormElement)
            theform.submit()
            AddLogInfo(3, "KEAOLoginFromOtherServices ΕΠΙΤΥΧΙΑ")
        End With
        Catch ex As Exception
            AddLogInfo(3, "KEAOLoginFromOtherServices ΑΠΟΤΥΧΙΑ: " & ex.Message)
        End Try
    End Sub

    Private Sub Order_EFKAIKALoginToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_EFKAIKALoginToolStripMenuItem.Click
        Try
            With TestingGeckoWebBrowser
                Dim theTextbox1 = .Document.GetElementById("j_username")
                ' Same ID lookup and first-form submit as the KEAO variant, filled with the user's
                ' IKA codes.
                theTextbox1.SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_IKA_Username))
                Dim theTextbox2 = .Document.GetElementById("j_password")
                theTextbox2.SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_IKA_Password))

                Dim theform = CType(.Document.Forms(0), GeckoFormElement)
                theform.submit()
                AddLogInfo(3, "EFKA-IKA Login ΕΠΙΤΥΧΙΑ")
            End With
        Catch ex As Exception
            AddLogInfo(3, "EFKA-IKA Login ΑΠΟΤΥΧΙΑ: " & ex.Message)
        End Try
    End Sub

    Private Sub Order_SelectFromDropdownByNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Order_SelectFromDropdownByNameToolStripMenuItem.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub
        Dim theselected = InputBox("Selected Number (starting from 0)", "Εισαγωγή στοιχείων", "0")
        If theselected = "" Then Exit Sub
        With TestingGeckoWebBrowser
            Try
                'ΙΔΑΝΙΚΟ!!!!ΔΟΥΛΕΥΕΙ
                Dim tempSelect = CType(.Document.GetElementsByName(theparameter)(0), GeckoSelectElement)
                ' The typed text goes through CInt and then CUInt, so "2" selects the option at
                ' index 2. A negative number or non-numeric text throws, and the failure is
                ' logged.
                tempSelect.Options.item(CUInt(CInt(theselected))).Selected = True
                AddLogInfo(3, "SelectFromDropdownByName (" & theparameter & " / #" & theselected & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "SelectFromDropdownByName (" & theparameter & " / #" & theselected & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Order_SelectFromDropdownByID_Click(sender As Object, e As EventArgs) Handles Order_SelectFromDropdownByID.Click
        Dim theparameter = InputBox("The Element Name", "Εισαγωγή στοιχείων", "")
        If theparameter = "" Then Exit Sub
        Dim theselected = InputBox("Selected Number (starting from 0)", "Εισαγωγή στοιχείων", "0")
        If theselected = "" Then Exit Sub
        With TestingGeckoWebBrowser
            Try
                ' Although the prompt asks for a name, the value is looked up as an element ID.
                Dim tempSelect = CType(.Document.GetElementById(theparameter), GeckoSelectElement)
                tempSelect.Options.item(CUInt(CInt(theselected))).Selected = True
                AddLogInfo(3, "SelectFromDropdownByID (" & theparameter & " / #" & theselected & ") ΕΠΙΤΥΧΙΑ")
            Catch ex As Exception
                AddLogInfo(3, "SelectFromDropdownByID (" & theparameter & " / #" & theselected & ") ΑΠΟΤΥΧΙΑ: " & ex.Message)
            End Try
        End With
    End Sub

    Private Sub Info_ClearToolStripButton_Click(sender As Object, e As EventArgs) Handles Info_ClearToolStripButton.Click
        ' An empty list ends the command without asking for confirmation.
        If InfoListBox.Items.Count = 0 Then Exit Sub
        If MsgBox("Θέλετε να καθαρίσετε τη λίστα πληροφοριών;", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub
        InfoListBox.Items.Clear()
        ' The defaults are added back straight away, so after Clear the list holds only the
        ' reference lines.
        AddDefaultInfoToListbox()
    End Sub

    Private Sub Info_SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles Info_SaveToolStripButton.Click
        If InfoListBox.Items.Count = 0 Then Exit Sub
        Dim theparameter = InputBox("Γράψτε το όνομα του αρχείου (θα προστεθεί αυτόματα η ένδειξη orders-", "Όνομα αρχείου", thefilename)
        If theparameter = "" Then Exit Sub
        ' The entered name is stored so the next save prompt offers it again.
        thefilename = theparameter
        Try
            ' The path is RealDirectoryPath() followed by "orders-", the entered name and ".txt":
            ' "test" gives "orders-test.txt". OpenMode.Output overwrites any existing file with
            ' that name.
            FileOpen(1, RealDirectoryPath() & "orders-" & theparameter & ".txt", OpenMode.Output)
            Dim ASelection As String = ""
            For i = 0 To InfoListBox.Items.Count - 1
                ASelection = InfoListBox.Items.Item(i).ToString
                ' Each list entry becomes one text line, in list order, including the default
                ' reference lines.
                PrintLine(1, ASelection)
            Next
            FileClose(1)
            ' The file is handed to OpenExternalLink only after FileClose, so all lines have
            ' already been written when it opens.
            OpenExternalLink(RealDirectoryPath() & "orders-" & theparameter & ".txt")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub Info_AddCommentToolStripButton_Click(sender As Object, e As EventArgs) Handles Info_AddCommentToolStripButton.Click
        Dim theparameter = InputBox("Γράψτε το σχόλιο", "Νέο σχόλιο", "")
        If theparameter = "" Then Exit Sub
        ' Comments are added with no prefix, unlike the lines written through AddLogInfo.
        InfoListBox.Items.Add(theparameter)
    End Sub

    Private Sub CloseToolStripButton_Click(sender As Object, e As EventArgs) Handles CloseToolStripButton.Click
        If MsgBox("Θέλετε να κλείσετε τον browser δοκιμών; Τυχόν μη αποθηκευμένες πληροφορίες θα χαθούν.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub
        ' Closing raises FormClosed, which clears the cookies and the image cache.
        Me.Close()
    End Sub

    Private Sub TestingGeckoWebBrowser_DomClick(sender As Object, e As DomMouseEventArgs) Handles TestingGeckoWebBrowser.DomClick
        ' Only Shift+Click is logged, which the reference line added by AddDefaultInfoToListbox
        ' mentions; ordinary clicks reach the page without being logged.
        If e.ShiftKey Then
            Dim theResult = CType(e.Target.CastToGeckoElement, GeckoHtmlElement)
            ' Collects the id, name, class, href and content attributes of the clicked element
            ' into one COMMAND line. These are the kinds of identifiers the ID, Name, Classname
            ' and HREF commands search by.
            AddLogInfo(3, "CLICKED ELEMENT: ID=" & theResult.GetAttribute("id") & " Name=" & theResult.GetAttribute("name") & " Classname=" & theResult.GetAttribute("class") & " HREF=" & theResult.GetAttribute("href") & " Content=" & theResult.GetAttribute("content"))
        End If
    End Sub
End Class
