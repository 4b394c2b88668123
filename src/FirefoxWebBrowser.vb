' Drives an embedded Gecko browser through scripted steps on Greek public-service portals: it logs
' in with the user's stored credentials, reads their details from the pages, and copies them into
' the program's edit forms. Load starts the engine and opens the start page chosen by
' ActiveService. Each DocumentCompleted then runs the branch for the current ActiveService and
' ActiveStep and afterwards advances ActiveStep, so every full page load counts as one step of a
' small state machine. The ServiceCommand helpers find elements by id, name, class, tag or link
' target, fill or click them, and log the outcome. Most of them set ActiveStep to 0 on failure,
' which halts the sequence because no branch handles step 0. Where a page changes without a full
' load, the flow waits on a message box that the user confirms before the page is read.
Imports Gecko
Imports Gecko.Cache
Imports Gecko.Events
Imports Gecko.DOM
Imports Gecko.Windows

''' <summary>
''' Form hosting FirefoxMTFGeckoWebBrowser; its state lives in the shared ActiveService and
''' ActiveStep values and in the UserEdit forms it writes to, so a caller sets those before showing
''' it and reads DialogResult or the filled fields afterwards.
''' </summary>
Public Class FirefoxWebBrowser

    ''' <summary>
    ''' Must run before the first navigation, because the Gecko engine has to be initialised before
    ''' any browser call; Load calls it as its first action.
    ''' </summary>
    Private Sub SetFirefoxSettings()
        ' Points the engine at the runtime files in the folder built from RealDirectoryPath and
        ' "firefox"; if that folder is missing, initialisation fails before any page opens.
        Xpcom.Initialize(RealDirectoryPath() & "firefox")
        ' Overrides the user agent, so every site sees a fixed desktop Firefox identity rather
        ' than the embedded engine's default string.
        GeckoPreferences.User("general.useragent.override") = "Mozilla/5.0 (Windows NT 10.0; Win64; x64; rv:73.0) Gecko/20100101 Firefox/73.0"
    End Sub

    ''' <summary>
    ''' On close, removes every cookie and clears the image cache, so the next run of any service
    ''' starts logged out and each step-1 login branch finds the login page again.
    ''' </summary>
    Private Sub FirefoxWebBrowser_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Looks up the engine's cookie manager by its contract id.
        Dim nsICookieManagerService As Gecko.nsICookieManager = Gecko.Xpcom.GetService(Of Gecko.nsICookieManager)("@mozilla.org/cookiemanager;1")

        ' Queries the cookie-manager interface again on the object just returned, before RemoveAll
        ' is called on it.
        nsICookieManagerService = Gecko.Xpcom.QueryInterface(Of Gecko.nsICookieManager)(nsICookieManagerService)
        nsICookieManagerService.RemoveAll()
        ' The True argument is passed straight to the engine's image-cache clear; only images are
        ' cleared here, not the page cache.
        Gecko.Cache.ImageCache.ClearCache(True)
    End Sub

    ''' <summary>
    ''' Prepares the engine and opens the first page; the DocumentCompleted raised by that page is
    ''' what runs step 1 of the chosen service.
    ''' </summary>
    Private Sub FirefoxWebBrowser_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetFirefoxSettings()

        With FirefoxMTFGeckoWebBrowser
            ' Only the four listed service names navigate; any other ActiveService value leaves
            ' the browser without a start page, so none of the step branches run.
            Select Case ActiveService
                Case "GetUserInfoFromTaxisnet"
                    .Navigate("https://www1.aade.gr/taxisnet/registry/protected/modificationElementsVatForm.htm")
                Case "GetUserEmailAndMobileFromTaxisnet"
                    .Navigate("https://www1.aade.gr/sgsisapps5/comregistry/index.html?#!/mhtrwoepikoinwnias")
                Case "GetInfoFromAMKA"
                    .Navigate("https://apps.ika.gr/eWorkContracts/")
                Case "Other_ExwAMKA"
                    .Navigate("https://www.amka.gr/AMKAGR/")
            End Select
        End With
    End Sub

    'Εντολές που εκτελούνται πρώτα όταν φορτώνει ολοκληρωτικά μια σελίδα
    Private Sub FirefoxMTFGeckoWebBrowser_DocumentCompleted(sender As Object, e As GeckoDocumentCompletedEventArgs) Handles FirefoxMTFGeckoWebBrowser.DocumentCompleted

        Select Case ActiveService
            Case "GetUserInfoFromTaxisnet"  'Φόρμα Ενημέρωσης Στοιχείων στο TAXISNET
                Select Case ActiveStep
                    Case 1  'Συμπλήρωσε οθόνη login
                        ' Credentials come from the UserEdit text boxes, not from the encrypted
                        ' ActiveUserInfo values that the other login helpers use.
                        ServiceCommand_Taxisnet_FillTextboxByName("username", "value", UserEdit.UserTaxisUsernameTextBox.Text)  'Συμπλήρωσε πεδίο χρήστη
                        ServiceCommand_Taxisnet_FillTextboxByName("password", "value", UserEdit.UserTaxisPasswordTextBox.Text)  'Συμπλήρωσε πεδίο κωδικού
                        ' The login form (the first form) is submitted, as Enter would; SendKeys
                        ' reaches no window here. The page load that follows runs step 2.
                        ServiceCommand_Taxisnet_FormClickSubmit(0)
                    ' Runs on the page loaded after the login submit; it validates the account
                    ' type and then scrapes the identity, spouse and address fields.
                    Case 2
                        'Έλεγχος αν είναι λογαριασμός λογιστή
                        If FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("taxpayerVatNumberPattern").Count > 0 Then
                            ' An element named taxpayerVatNumberPattern marks an accountant's
                            ' account, which this flow refuses with Abort before reading any
                            ' field.
                            MsgBox("Η υπηρεσία αυτή δεν είναι διαθέσιμη για λογαριασμούς λογιστών.", vbCritical, "Λογαριασμός λογιστή")
                            ' Setting DialogResult on a form shown with ShowDialog closes it and
                            ' returns this result to the caller; Exit Sub also skips the step
                            ' increment.
                            DialogResult = System.Windows.Forms.DialogResult.Abort
                            Exit Sub
                        End If

                        'Έλεγχος αν το TAXISNET είναι φορτωμένο στην αρχική σελίδα προσωποποιημένης υπηρεσίας
                        If FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.f010").Count = 0 Then
                            DialogResult = System.Windows.Forms.DialogResult.Abort
                            Exit Sub
                        End If

                        'Σελίδα "Στοιχεία Ταυτότητα" στο TAXISNET (σελίδα 1)
                        UserEdit_Fields.FillNewField("UserDOYTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.f010").First, GeckoHtmlElement).GetAttribute("value")))  'Επιστροφή ΔΟΥ του χρήστη
                        UserEdit_Fields.FillNewField("UserAFMTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.f012A").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή ΑΦΜ του χρήστη
                        UserEdit_Fields.FillNewField("UserEponimoTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.f014").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Επώνυμο του χρήστη
                        UserEdit_Fields.FillNewField("UserOnomaTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.f015").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Όνομα του χρήστη
                        UserEdit_Fields.FillNewField("UserEponimoPateraTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.f017").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Επώνυμο Πατέρα του χρήστη
                        UserEdit_Fields.FillNewField("UserOnomaPateraTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.f024").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Όνομα Πατέρα του χρήστη
                        UserEdit_Fields.FillNewField("UserEponimoMiterasTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.f019").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Επώνυμο Μητέρας του χρήστη
                        UserEdit_Fields.FillNewField("UserOnomaMiterasTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.f018").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Όνομα Μητέρας του χρήστη
                        UserEdit_Fields.FillNewField("UserHmerominiaGennisisDateTimePicker", CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.f020").First, GeckoHtmlElement).GetAttribute("value"))   'Επιστροφή Ημερομηνία γέννησης του χρήστη
                        ' Birthplace falls back to the birthCountryExt field when the birthplace
                        ' value is empty, so only one of the two ever fills
                        ' UserToposGennisisTextBox.
                        If CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.birthplace").First, GeckoHtmlElement).GetAttribute("value") <> "" Then
                            UserEdit_Fields.FillNewField("UserToposGennisisTextBox", CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.birthplace").First, GeckoHtmlElement).GetAttribute("value"))   'Επιστροφή Τόπο Γέννησης του χρήστη
                        Else
                            UserEdit_Fields.FillNewField("UserToposGennisisTextBox", CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockA.birthCountryExt").First, GeckoHtmlElement).GetAttribute("value"))   'Επιστροφή Τόπο Γέννησης του χρήστη
                        End If
                        UserEdit_Fields.FillNewField("UserEidosTautotitasComboBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockB.f027").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Είδος Ταυτότητας του χρήστη
                        UserEdit_Fields.FillNewField("UserADTTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockB.f028").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή ΑΔΤ του χρήστη
                        UserEdit_Fields.FillNewField("UserHmerominiaEkdosisDateTimePicker", CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockB.f029").First, GeckoHtmlElement).GetAttribute("value"))   'Επιστροφή Ημερομηνία έκδοσης ταυτότητας του χρήστη
                        UserEdit_Fields.FillNewField("UserEkdousaArxiTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockB.f030").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Εκδούσα αρχή της ταυτότητας του χρήστη
                        UserEdit_Fields.FillNewField("UserAFMSizigouTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockD.f036A").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή ΑΦΜ Συζύγου του χρήστη
                        ' The spouse field holds one string. It is trimmed and split on single
                        ' spaces, so "PAPADOPOULOS GEORGIOS" gives surname PAPADOPOULOS and first
                        ' name GEORGIOS; any words past the second are ignored.
                        Dim splitted() As String = Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockD.f037").First, GeckoHtmlElement).GetAttribute("value")).Split(" ")
                        ' With one word or an empty value, Split returns one element, so the whole
                        ' trimmed value goes into the surname field and the first-name field is
                        ' not touched.
                        If splitted.Count >= 2 Then
                            UserEdit_Fields.FillNewField("UserEponimoSizigouTextBox", splitted(0))
                            UserEdit_Fields.FillNewField("UserOnomaSizigouTextBox", splitted(1))
                        Else
                            UserEdit_Fields.FillNewField("UserEponimoSizigouTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockD.f037").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή Επώνυμο Συζύγου του χρήστη
                        End If

                        'Σελίδα Κατοικία στο TAXISNET (σελίδα 3)
                        UserEdit_Fields.FillNewField("UserKatoikiaTKTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockE.f042A").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή ΤΚ της κατοικίας του χρήστη
                        UserEdit_Fields.FillNewField("UserKatoikiaOdosTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockE.f040").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή οδός της κατοικίας του χρήστη
                        UserEdit_Fields.FillNewField("UserKatoikiaArithmosTextBox", Trim(CType(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName("document.blockE.f040A").First, GeckoHtmlElement).GetAttribute("value")))   'Επιστροφή αριθμός οδού της κατοικίας του χρήστη

                        ' OK tells the caller that all fields above were handed to FillNewField;
                        ' it is set only when every lookup succeeded, because a missing element
                        ' throws before this line.
                        DialogResult = System.Windows.Forms.DialogResult.OK
                End Select
            ' Two-step flow: log in, then open the contact page and read its input boxes once the
            ' user confirms that the page has loaded.
            Case "GetUserEmailAndMobileFromTaxisnet" 'Φόρμα Ενημέρωσης Στοιχείων στο Δηλώσεων Επικοινωνίας - ΓΓΠΣ
                Select Case ActiveStep
                    Case 1  'Συμπλήρωσε οθόνη login
                        ServiceCommand_Taxisnet_FillTextboxByName("username", "value", UserEdit.UserTaxisUsernameTextBox.Text)  'Συμπλήρωσε πεδίο χρήστη
                        ServiceCommand_Taxisnet_FillTextboxByName("password", "value", UserEdit.UserTaxisPasswordTextBox.Text)  'Συμπλήρωσε πεδίο κωδικού
                        ' This flow submits the login by sending Enter to the focused window, not
                        ' by submitting the form as the first service does.
                        SendKeys.SendWait("{Enter}")
                    ' Runs after the login page load; it leaves the state machine and reads the
                    ' target page synchronously.
                    Case 2  'Δηλώσεις Επικοινωνίας
                        ActiveStep += 1
                        FirefoxMTFGeckoWebBrowser.Navigate("https://www1.aade.gr/sgsisapps5/comregistry/index.html?#!/mhtrwoepikoinwnias")
                        ' The page is a client-rendered view whose inputs appear after the
                        ' document finishes loading, so the user's OK is the cue that the fields
                        ' are ready to read.
                        MsgBox("Περίμενετε να φορτώσει η σελίδα και πατήστε ΟΚ", vbInformation, "Αναμονή")

                        'Αναζήτηση των κατάλληλων στοιχείων και ανάκλησή τους
                        Dim found_email As Boolean = False
                        ' Matches inputs carrying exactly this set of framework state classes,
                        ' meaning already-filled, untouched fields; boxes in any other state are
                        ' not read.
                        Dim mycollection = CType(FirefoxMTFGeckoWebBrowser.Document, GeckoDomDocument).GetElementsByClassName("form-control ng-pristine ng-untouched ng-valid ng-not-empty")
                        If mycollection.Count > 0 Then
                            For i = 0 To mycollection.Count - 1
                                ' Wraps each matched node as an input element to read its current
                                ' value.
                                Dim thevalue As String = New Gecko.DOM.GeckoInputElement(mycollection(i).DomObject).Value
                                ' Only the first value containing "@" is taken as the email; later
                                ' matches are skipped by the found_email flag.
                                If thevalue.Contains("@") And found_email = False Then
                                    UserEdit.UserEmailTextBox.Text = thevalue
                                    found_email = True
                                End If
                                ' Values starting with "69" go to the mobile field and values
                                ' starting with "23" to the landline field; for these two the last
                                ' match wins. For example, "6912345678" fills UserKinitoTextBox.
                                If thevalue.StartsWith("69") Then
                                    UserEdit.UserKinitoTextBox.Text = thevalue
                                End If
                                If thevalue.StartsWith("23") Then
                                    UserEdit.UserKatoikiaStatheroTextBox.Text = thevalue
                                End If
                            Next
                            ' OK is returned whenever at least one matching input existed, even if
                            ' none of the three fields was filled; zero matches returns Abort.
                            DialogResult = System.Windows.Forms.DialogResult.OK
                        Else
                            DialogResult = System.Windows.Forms.DialogResult.Abort
                        End If
                End Select
            ' Three page loads: log in, move to the contracts page, then search and copy the
            ' result into GetInfofromAMKAorAFM's list.
            Case "GetInfoFromAMKA"
                Select Case ActiveStep
                    Case 1  'Σύνδεση χρήστη
                        ' Fills and submits the first form with the decrypted IKA credentials;
                        ' failures are only logged and ActiveStep keeps counting.
                        ServiceCommand_EFKAIKA_Login()
                    Case 2  'Πάμε στην αρχική σελίδα
                        ' After the login submit, a page still titled as the login page or as an
                        ' error page means the login failed. The form closes, the user is told
                        ' why, and Exit Sub skips the step increment.
                        If FirefoxMTFGeckoWebBrowser.Document.Title = "Σύνδεση Χρήστη" Or FirefoxMTFGeckoWebBrowser.Document.Title = "Σφάλμα" Then
                            Me.Close()
                            ServiceCommand_ShowUserActionMessagebox("Πρόβλημα κατά τη σύνδεση χρήστη. Έχετε αναγράψει λανθασμένα στοιχεία εισόδου, η σύνδεση είναι προσωρινά μη διαθέσιμη ή δεν έχετε δικαίωμα πρόσβασης στην εφαρμογή.")
                            Exit Sub
                        End If
                        ' Navigating here triggers the next DocumentCompleted, which runs step 3.
                        FirefoxMTFGeckoWebBrowser.Navigate("https://apps.ika.gr/eWorkContracts/faces/secure/contracts.xhtml")
                    Case 3  'Ανάκτηση στοιχείων

                        Try
                            ' Opens the lookup dialog by clicking the second element (index 1)
                            ' carrying this icon class.
                            ServiceCommand_Taxisnet_ClickButtonByClassName("ui-button-icon-left ui-icon ui-c ui-icon-lov", 1)  'Αναζήτηση με ΑΦΜ

                            'Δοκιμή αν είναι ΑΦΜ ή ΑΜΚΑ
                            If GetInfoAMKAorAFM.Length = 9 Then
                                'Είναι ΑΦΜ
                                ServiceCommand_ShowUserActionMessagebox("Πατήστε OK.")
                                ' Switches the lookup filter to the ΑΦΜ option before the ΑΦΜ box
                                ' is filled; the message box before it gives the dialog time to
                                ' appear.
                                ServiceCommand_Taxisnet_ClickImageByID("insuredLOVform:insuredLOVfilterFilterType_1")
                                ServiceCommand_ShowUserActionMessagebox("Πατήστε OK για συμπλήρωση του ΑΦΜ.")
                                ServiceCommand_Taxisnet_FillTextboxByID("insuredLOVform:insuredLOVfilterAfm", "value", GetInfoAMKAorAFM) 'Συμπλήρωσε πεδίο με ΑΦΜ
                            Else
                                'Είναι ΑΜΚΑ
                                ServiceCommand_ShowUserActionMessagebox("Πατήστε OK για συμπλήρωση του ΑΜΚΑ.")
                                ServiceCommand_Taxisnet_FillTextboxByID("insuredLOVform:insuredLOVfilterAmka", "value", GetInfoAMKAorAFM) 'Συμπλήρωσε πεδίο με ΑΜΚΑ
                            End If
                            ' Starts the search; the confirmation box that follows also serves as
                            ' the wait for the results to render.
                            ServiceCommand_Taxisnet_ClickButtonByID("insuredLOVform:j_idt227") 'Πάτησε ''Αναζήτηση'

                            ' Answering No leaves through Exit Sub, which skips both Me.Close and
                            ' the step increment, so the form stays open on the results.
                            If MsgBox("Θέλετε να γίνει άντληση των στοιχείων που βρέθηκαν;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.Yes Then
                                ' Result cells share the submissionCol class and are read in
                                ' document order.
                                Dim mycollection = CType(FirefoxMTFGeckoWebBrowser.Document, GeckoDomDocument).GetElementsByClassName("submissionCol")
                                For i = 0 To mycollection.Count - 1
                                    ' The cell whose text is the header "Α.Μ.Κ.Α." anchors the
                                    ' read. The nine cells nine places after it fill list rows 0
                                    ' to 8 as new subitems; for example, a header at index 4
                                    ' copies cells 13 to 21.
                                    If mycollection(i).TextContent = "Α.Μ.Κ.Α." Then
                                        With GetInfofromAMKAorAFM.ResultsListView
                                            For i2 = 0 To 8
                                                ' The list must already hold nine rows; a missing
                                                ' row or too few cells throws, and the Catch below
                                                ' reports the error.
                                                .Items.Item(i2).SubItems.Add(mycollection(i + 9 + i2).TextContent)
                                            Next
                                        End With
                                        GetInfofromAMKAorAFM.ResultsListView.Visible = True
                                        GetInfofromAMKAorAFM.ResultsInfoLabel.Visible = True
                                        ' Stops at the first header match, so a second results
                                        ' table is not read.
                                        Exit For
                                    End If
                                Next
                            Else
                                Exit Sub
                            End If



                        Catch ex As Exception
                            MsgBox("Σφάλμα κατά τη διαδικασία." & vbCrLf & vbCrLf & ex.Message, vbCritical, "Σφάλμα")
                        End Try

                        ' Reached after both a successful copy and a caught error; the No answer
                        ' above never gets here.
                        Me.Close()
                End Select
            ' Fills the registry search form by keyboard: the first field is focused, then
            ' SendKeys types each value and moves on with TAB.
            Case "Other_ExwAMKA" 'Οδηγίες για συμπλήρωση στοιχείων στο εξωτερικό του ΑΜΚΑ
                Select Case ActiveStep
                    Case 1  'Άντληση στοιχείων στο ΑΜΚΑ
                        ' Yes types the names into the Greek-script fields and No into the
                        ' Latin-script fields; the UserEdit values are upper-cased in both cases.
                        If MsgBox("Τα στοιχεία του φορολογούμενου αναγράφονται με ελληνικούς χαρακτήρες;", vbYesNo + vbQuestion, "Γραφή με λατινικούς χαρακτήρες") = vbYes Then
                            'Με ελληνικά
                            FirefoxMTFGeckoWebBrowser.Document.GetHtmlElementById("ASPxPageControl1_ASPxRoundPanel1_ASPxTB_EPWN_GR_I").Focus()
                            SendKeys.SendWait(UserEdit.UserEponimoTextBox.Text.ToUpper)
                            SendKeys.SendWait("{TAB}")
                            SendKeys.SendWait(UserEdit.UserOnomaTextBox.Text.ToUpper)
                            SendKeys.SendWait("{TAB}")
                            SendKeys.SendWait(UserEdit.UserOnomaPateraTextBox.Text.ToUpper)
                            SendKeys.SendWait("{TAB}")
                            SendKeys.SendWait(UserEdit.UserOnomaMiterasTextBox.Text.ToUpper)
                        Else
                            'Με λατινικά
                            FirefoxMTFGeckoWebBrowser.Document.GetHtmlElementById("ASPxPageControl1_ASPxRoundPanel1_ASPxTB_EPWN_LAT_I").Focus()
                            SendKeys.SendWait(UserEdit.UserEponimoTextBox.Text.ToUpper)
                            SendKeys.SendWait("{TAB}")
                            SendKeys.SendWait(UserEdit.UserOnomaTextBox.Text.ToUpper)
                            SendKeys.SendWait("{TAB}")
                            SendKeys.SendWait(UserEdit.UserOnomaPateraTextBox.Text.ToUpper)
                            SendKeys.SendWait("{TAB}")
                            SendKeys.SendWait(UserEdit.UserOnomaMiterasTextBox.Text.ToUpper)
                            ' Only the Latin path ends with a TAB, but the date field is focused
                            ' explicitly below, so either path reaches it the same way.
                            SendKeys.SendWait("{TAB}")
                        End If
                        'Πεδίο ημερομηνίας γέννησης στο ΑΜΚΑ
                        FirefoxMTFGeckoWebBrowser.Document.GetHtmlElementById("ASPxPageControl1_ASPxRoundPanel1_ASPxDE_HMNIA_GEN_I").Focus()
                        ' The date is typed as the current culture's short date string, so the
                        ' text the site receives follows the Windows regional settings.
                        SendKeys.SendWait(UserEdit.UserHmerominiaGennisisDateTimePicker.Value.ToShortDateString)
                        'Πάτα το κουμπί αναζήτησης του ΑΜΚΑ
                        ServiceCommand_Taxisnet_ClickButtonByName("ASPxPageControl1$ASPxB_Search1", 0)
                        'Πληκτρολόγησε το ΑΦΜ του φορολογούμενου
                        ServiceCommand_ShowUserActionMessagebox("Περίμενε να εμφανιστούν τα πεδία ''ΑΦΜ'' και ''Αριθμός Ταυτότητας'' και πατήστε ΟΚ")

                        'Έλεγχος αν βρέθηκαν αποτελέσματα στην αναζήτηση
                        If FirefoxMTFGeckoWebBrowser.Document.Body.TextContent.Contains("Με τα στοιχεία που δηλώσατε δεν βρέθηκε άτομο στο Εθνικό Μητρώο ΑΜΚΑ") Then
                            Me.Close()
                            Exit Sub
                        End If

                        ' Second search: ΑΦΜ and ID number are typed into the second panel,
                        ' starting from its focused ΑΦΜ box.
                        FirefoxMTFGeckoWebBrowser.Document.GetHtmlElementById("ASPxPageControl1_ASPxRoundPanel2_ASPxTB_AFM_I").Focus()
                        SendKeys.SendWait(UserEdit.UserAFMTextBox.Text)
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(UserEdit.UserADTTextBox.Text)
                        SendKeys.SendWait("{TAB}")
                        'Πάτημα κουμπιού αναζήτησης
                        ServiceCommand_Taxisnet_ClickButtonByID("ASPxPageControl1_ASPxButton2_I")
                        ServiceCommand_ShowUserActionMessagebox("Περίμενε να εμφανιστεί το αποτέλεσμα της αναζήτησης και πατήστε ΟΚ")
                        Try
                            ' Reads the label that shows the found number; if the label is
                            ' missing, the next line throws, the empty Catch absorbs it, and the
                            ' form still closes.
                            Dim AMKA As GeckoElement = FirefoxMTFGeckoWebBrowser.Document.GetElementById("ASPxPageControl1_ASPxRoundPanel3_ASPxL_AMKA")
                            If MsgBox("Θέλετε να εισαχθεί ο ΑΜΚΑ " & AMKA.TextContent & " στα στοιχεία του φορολογούμενου;", vbQuestion + vbYesNo, "Επιβεβαίωση εισαγωγής ΑΜΚΑ") = vbYes Then
                                ' The number is copied only after the user confirms it in the
                                ' Yes/No box.
                                UserEdit.UserAMKATextBox.Text = AMKA.TextContent
                            End If

                        Catch ex As Exception

                        End Try

                        Me.Close()
                End Select
        End Select

        ' Advances the state machine after every handled page. A helper that failed has set
        ' ActiveStep to 0, which is never incremented, so later page loads match no step and the
        ' sequence stops.
        If ActiveStep <> 0 Then ActiveStep += 1
    End Sub

    ''' <summary>
    ''' Shows the current service and step, for checking where a sequence stopped.
    ''' </summary>
    Public Sub Admin_ShowActiveStep()
        MsgBox("Active Service: " & ActiveService & " - ActiveStep: " & ActiveStep)
    End Sub

    ''' <summary>
    ''' Sets an attribute on the element with this id. If the id is absent, the call throws, the
    ''' failure is logged with the id, attribute and value, and ActiveStep drops to 0.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_FillTextboxByID(theid As String, theattribute As String, thevalue As String)
        Try
            FirefoxMTFGeckoWebBrowser.Document.GetElementById(theid).SetAttribute(theattribute, thevalue)
            AddtoLogFile("Tax_Textbox-ID on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_Textbox-ID on step " & ActiveStep & ": Failed (" & theid & "-" & theattribute & "-" & thevalue & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Sets an attribute on the first element with this name; the same failure rule as the id
    ''' version applies.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_FillTextboxByName(thename As String, theattribute As String, thevalue As String)
        Try
            FirefoxMTFGeckoWebBrowser.Document.GetElementsByName(thename).First.SetAttribute(theattribute, thevalue)
            AddtoLogFile("Tax_Textbox-Name on step " & ActiveStep & ": Success")
        Catch ex As Exception
            ' When the element name contains "password" in any letter case, the value is logged as
            ' *** instead of the typed text.
            Dim loggedvalue As String = If(InStr(thename, "password", CompareMethod.Text) > 0, "***", thevalue)
            AddtoLogFile("Tax_Textbox-Name on step " & ActiveStep & ": Failed (" & thename & "-" & theattribute & "-" & loggedvalue & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other fill helpers, this writes the element's text content, not an attribute.
    ''' theindex picks a match, from 0 to 255.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_FillTextboxByClassName(thename As String, theindex As Byte, thevalue As String)
        Try
            FirefoxMTFGeckoWebBrowser.Document.GetElementsByClassName(thename).Item(theindex).TextContent = thevalue
            AddtoLogFile("Tax_Textbox-ClassName on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_Textbox-ClassName on step " & ActiveStep & ": Failed (" & thename & "-" & theindex.ToString & "-" & thevalue & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Clicks the first element with this name; if none exists, First throws and the failure is
    ''' logged.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_ClickImageByName(thename As String)
        Try
            FirefoxMTFGeckoWebBrowser.Document.GetElementsByName(thename).First.Click()
            AddtoLogFile("Tax_Image-Name on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_Image-Name on step " & ActiveStep & ": Failed (" & thename & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    Private Sub ServiceCommand_Taxisnet_ClickImageByID(theid As String)
        Try
            ' Wraps the DOM node found by id as an image element so that Click can be called on
            ' it.
            Dim newimageinputelement As New Gecko.DOM.GeckoImageElement(FirefoxMTFGeckoWebBrowser.Document.GetElementById(theid).DomObject)
            newimageinputelement.Click()
            AddtoLogFile("Tax_Image-ID on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_Image-ID on step " & ActiveStep & ": Failed (" & theid & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Submits the form at this index in document order without clicking any button; the next page
    ''' load runs the following step.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_FormClickSubmit(theformnumber As Integer)
        Try
            Dim newforminput As Gecko.DOM.GeckoFormElement = FirefoxMTFGeckoWebBrowser.Document.Forms.Item(theformnumber)
            newforminput.submit()
            AddtoLogFile("Tax_FormSubmit on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_FormSubmit on step " & ActiveStep & ": Failed (" & theformnumber & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    Private Sub ServiceCommand_Taxisnet_FormFindElement(theformnumber As Integer)
        Try
            Dim newforminput As Gecko.DOM.GeckoFormElement = FirefoxMTFGeckoWebBrowser.Document.Forms.Item(theformnumber)
            ' Writes a fixed value into the first control of the chosen form.
            newforminput.Elements(0).SetAttribute("value", "111")
            AddtoLogFile("Tax_FormFindElement on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_FormFindElement on step " & ActiveStep & ": Failed (" & theformnumber & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the element with this id as a button and clicks it; if the id is missing, the lookup
    ''' returns nothing and the call fails into the Catch.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_ClickButtonByID(theid As String)
        Try
            Dim FindNewButtonInputkByID As New Gecko.DOM.GeckoButtonElement(FirefoxMTFGeckoWebBrowser.Document.GetElementById(theid).DomObject)
            FindNewButtonInputkByID.Click()
            AddtoLogFile("Tax_Clickbutton-ID on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_Clickbutton-ID on step " & ActiveStep & ": Failed (" & theid & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' ordernumber picks among elements that share the name, counting from 0.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_ClickButtonByName(thename As String, ordernumber As Byte)
        Try
            Dim FindNewButtonInputkByID As New Gecko.DOM.GeckoButtonElement(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName(thename).Item(ordernumber).DomObject)
            FindNewButtonInputkByID.Click()
            AddtoLogFile("Tax_Clickbutton-Name on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_Clickbutton-Name on step " & ActiveStep & ": Failed (" & thename & "-" & ordernumber & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    Private Sub ServiceCommand_Taxisnet_ClickButtonByTagName(thename As String, ordernumber As Byte)
        Try
            Dim FindNewButtonInputkByTagName As New Gecko.DOM.GeckoButtonElement(FirefoxMTFGeckoWebBrowser.Document.GetElementsByTagName(thename).Item(ordernumber).DomObject)
            FindNewButtonInputkByTagName.Click()
            AddtoLogFile("Tax_Clickbutton-Tagname on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_Clickbutton-Tagname on step " & ActiveStep & ": Failed (" & thename & "-" & ordernumber & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    Private Sub ServiceCommand_Taxisnet_ClickButtonByClassName(thename As String, ordernumber As Byte)
        Try
            ' The value 99 selects the last match instead of a fixed index, so a call with 99
            ' works however many elements share the class; any other value is used as a 0-based
            ' index.
            If ordernumber = 99 Then    'Enter 99 value as ordernumber for getting the last button from collection
                Dim FindNewButtonInputkByClassName As New Gecko.DOM.GeckoButtonElement(FirefoxMTFGeckoWebBrowser.Document.GetElementsByClassName(thename).Last.DomObject)
                FindNewButtonInputkByClassName.Click()
                AddtoLogFile("Tax_Clickbutton-Classname on step " & ActiveStep & ": Success (last)")
            Else   'Normal click procedure of a button by classname when a specific button inside the collection can clearly recognised
                Dim FindNewButtonInputkByClassName As New Gecko.DOM.GeckoButtonElement(FirefoxMTFGeckoWebBrowser.Document.GetElementsByClassName(thename).Item(ordernumber).DomObject)
                FindNewButtonInputkByClassName.Click()
                AddtoLogFile("Tax_Clickbutton-Classname on step " & ActiveStep & ": Success (" & ordernumber & ")")
            End If
        Catch ex As Exception
            AddtoLogFile("Tax_Clickbutton-Classname on step " & ActiveStep & ": Failed (" & thename & "-" & ordernumber & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    Private Sub ServiceCommand_Taxisnet_ClickButtonByClassNameAndTextString(thename As String, textstring As String)
        ' Find all buttons by class name and check if the button
        ' meets our requirements (i.e. contains the desired string).
        Try
            ' The class lookup is repeated for each index, and the first element whose whole text
            ' equals textstring is clicked. Once i passes the last element, the lookup fails and
            ' the Catch logs the failure, so a search with no match ends at step 0.
            For i = 0 To 99
                Dim xx As New Gecko.DOM.GeckoButtonElement(FirefoxMTFGeckoWebBrowser.Document.GetElementsByClassName(thename).Item(i).DomObject)
                If xx.TextContent = textstring Then
                    xx.Click()
                    AddtoLogFile("Tax_Clickbutton-Classname+String on step " & ActiveStep & ": Success")
                    Exit For
                End If
            Next
        Catch ex As Exception
            AddtoLogFile("Tax_Clickbutton-Classname+String on step " & ActiveStep & ": Failed (" & thename & "-" & textstring & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    Private Sub ServiceCommand_Taxisnet_ClickLinkByHREF(thehref As String)
        Try
            ' Scans every anchor in order and clicks the first whose href attribute exactly equals
            ' thehref; if nothing matches, the method returns without logging and ActiveStep is
            ' unchanged.
            Dim collection As GeckoElementCollection = FirefoxMTFGeckoWebBrowser.Document.GetElementsByTagName("a")
            For Each element As Gecko.GeckoHtmlElement In collection
                Dim href As String = element.GetAttribute("href")
                ' Skips anchors with no href or an empty one before comparing.
                If href IsNot Nothing Then
                    If href <> "" Then
                        If href.Equals(thehref) Then
                            element.Click()
                            AddtoLogFile("Tax_Clicklink-URL on step " & ActiveStep & ": Success")
                            Exit Sub
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            AddtoLogFile("Tax_Clicklink-URL on step " & ActiveStep & ": Failed (" & thehref & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same scan as ClickLinkByHREF, but it clicks the first anchor whose href contains the given
    ''' fragment.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_ClickLinkByPartOfHREF(thepartofhref As String)
        Try
            Dim collection As GeckoElementCollection = FirefoxMTFGeckoWebBrowser.Document.GetElementsByTagName("a")
            For Each element As Gecko.GeckoHtmlElement In collection
                Dim href As String = element.GetAttribute("href")
                If href IsNot Nothing Then
                    If href <> "" Then
                        If href.Contains(thepartofhref) Then
                            element.Click()
                            AddtoLogFile("Tax_Clicklink-PartURL on step " & ActiveStep & ": Success")
                            Exit Sub
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            AddtoLogFile("Tax_Clicklink-PartURL on step " & ActiveStep & ": Failed (" & thepartofhref & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Checks or unchecks by adding or removing the checked attribute directly, without firing a
    ''' click, so page scripts that listen for clicks do not run.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_CheckboxValueBySetValue(thename As String, ordernumber As Byte, ischecked As Boolean)
        Try
            Dim UseGSISLinkCheckbox As New Gecko.DOM.GeckoSelectElement(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName(thename).Item(ordernumber).DomObject)
            If ischecked Then
                UseGSISLinkCheckbox.SetAttribute("checked", "checked")
            Else
                UseGSISLinkCheckbox.RemoveAttribute("checked")
            End If
            AddtoLogFile("Tax_CheckboxValueSet on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_CheckboxValueSet on step " & ActiveStep & ": Failed (" & thename & "-" & ordernumber & "-" & ischecked.ToString & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the box by clicking it, so its new state depends on the state it had before, and the
    ''' page's click handlers run.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_CheckboxValueByClick(thename As String, ordernumber As Byte)
        Try
            Dim UseGSISLinkCheckbox As New Gecko.DOM.GeckoSelectElement(FirefoxMTFGeckoWebBrowser.Document.GetElementsByName(thename).Item(ordernumber).DomObject)
            UseGSISLinkCheckbox.Click()
            AddtoLogFile("Tax_CheckboxValue-Click on step " & ActiveStep & ": Success")
        Catch ex As Exception
            AddtoLogFile("Tax_CheckboxValue-Click on step " & ActiveStep & ": Failed (" & thename & "-" & ordernumber & " / " & ex.Message & ")")
            ActiveStep = 0
        End Try
    End Sub

    ''' <summary>
    ''' Shared step 2 of the Type A to F logins: it fills the decrypted AADE username and password
    ''' into the j_username and j_password fields and submits the first form. Unlike the click
    ''' helpers, a failure here is only logged and ActiveStep is left as it was.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_LoginFromOtherServices()
        Try
            With FirefoxMTFGeckoWebBrowser
                CType(.Document.GetElementsByName("j_username").First, GeckoHtmlElement).SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_AADE_Username))
                CType(.Document.GetElementsByName("j_password").First, GeckoHtmlElement).SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_AADE_Password))
                Dim newforminput As Gecko.DOM.GeckoFormElement = .Document.Forms.Item(0)
                newforminput.submit()
                AddtoLogFile("Tax_LoginFromOther on step " & ActiveStep & ": Success (j_username+j_password)")
            End With
        Catch ex As Exception
            AddtoLogFile("Tax_LoginFromOther on step " & ActiveStep & ": Failed (" & ex.Message & ")")
        End Try
    End Sub

    ''' <summary>
    ''' Each LoginFromOtherServicesType method maps steps 1 to 3 to one click, the credential form
    ''' and the authorize button. thestep is expected to follow ActiveStep across three page loads,
    ''' and values outside 1 to 3 do nothing.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_LoginFromOtherServicesTypeA(thestep As Byte)
        Select Case thestep
            Case 1  'Πατήστε το κουμπί σύνδεσης η πρώτη φορά (TYPE "A")
                ServiceCommand_Taxisnet_ClickButtonByClassName("btn btn-default", 0)
            Case 2  'Στη σελίδα της IAPR, συμπληρώστε τα στοιχεία σύνδεσης
                ServiceCommand_Taxisnet_LoginFromOtherServices()
            Case 3  'Εντολή Επόμενο
                ServiceCommand_Taxisnet_ClickButtonByName("authorize", 0)
        End Select
    End Sub

    ''' <summary>
    ''' Type B opens the login through the element with id Gsis.OAuth2 and confirms with a
    ''' class-matched submit button instead of the authorize name.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_LoginFromOtherServicesTypeB(thestep As Byte)
        Select Case thestep
            Case 1  'Πατήστε το κουμπί σύνδεσης η πρώτη φορά (TYPE "B")
                ServiceCommand_Taxisnet_ClickButtonByID("Gsis.OAuth2")
            Case 2  'Στη σελίδα της IAPR, συμπληρώστε τα στοιχεία σύνδεσης
                ServiceCommand_Taxisnet_LoginFromOtherServices()
            Case 3  'Εντολή Επόμενο
                ServiceCommand_Taxisnet_ClickButtonByClassName("btn btn-primary submit-button", 0)
        End Select
    End Sub

    ''' <summary>
    ''' Type C opens the login through the button whose text is "Συνέχεια στο TAXISNET".
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_LoginFromOtherServicesTypeC(thestep As Byte)
        Select Case thestep
            Case 1  'Πατήστε το κουμπί σύνδεσης η πρώτη φορά (TYPE "C")
                ServiceCommand_Taxisnet_ClickButtonByClassNameAndTextString("ui-button-text ui-c", "Συνέχεια στο TAXISNET")
            Case 2  'Στη σελίδα της IAPR, συμπληρώστε τα στοιχεία σύνδεσης
                ServiceCommand_Taxisnet_LoginFromOtherServices()
            Case 3  'Εντολή Επόμενο
                ServiceCommand_Taxisnet_ClickButtonByName("authorize", 0)
        End Select
    End Sub

    Private Sub ServiceCommand_Taxisnet_LoginFromOtherServicesTypeD(thestep As Byte)
        Select Case thestep
            Case 1  'Πατήστε το κουμπί σύνδεσης η πρώτη φορά (TYPE "D")
                ' Type D matches the link whose whole href is this postback script call.
                ServiceCommand_Taxisnet_ClickLinkByHREF("javascript:__doPostBack('ctl00$ctl00$ContentHolder$ContentHolder$UseGSISLink','')")
            Case 2  'Στη σελίδα της IAPR, συμπληρώστε τα στοιχεία σύνδεσης
                ServiceCommand_Taxisnet_LoginFromOtherServices()
            Case 3  'Εντολή Επόμενο
                ServiceCommand_Taxisnet_ClickButtonByName("authorize", 0)
        End Select
    End Sub

    Private Sub ServiceCommand_Taxisnet_LoginFromOtherServicesTypeE(thestep As Byte)
        Select Case thestep
            Case 1  'Πατήστε το κουμπί σύνδεσης η πρώτη φορά (TYPE "E")
                ServiceCommand_Taxisnet_ClickLinkByHREF("gsis/service2")
            Case 2  'Στη σελίδα της IAPR, συμπληρώστε τα στοιχεία σύνδεσης
                ServiceCommand_Taxisnet_LoginFromOtherServices()
            Case 3  'Εντολή Επόμενο
                ServiceCommand_Taxisnet_ClickButtonByName("authorize", 0)
        End Select
    End Sub

    Private Sub ServiceCommand_Taxisnet_LoginFromOtherServicesTypeF(thestep As Byte)
        Select Case thestep
            Case 1  'Πατήστε το κουμπί σύνδεσης η πρώτη φορά (TYPE "F")
                ServiceCommand_Taxisnet_ClickButtonByClassName("login", 0)
            Case 2  'Στη σελίδα της IAPR, συμπληρώστε τα στοιχεία σύνδεσης
                ServiceCommand_Taxisnet_LoginFromOtherServices()
            Case 3  'Εντολή Επόμενο
                ServiceCommand_Taxisnet_ClickButtonByName("authorize", 0)
        End Select
    End Sub

    ''' <summary>
    ''' ActiveUserInfoIndex picks which stored KEAO credential pair to use. Values other than 1 or 2
    ''' leave both fields untouched, but the form is still submitted. There is no Try, so a missing
    ''' field throws to the caller.
    ''' </summary>
    Private Sub ServiceCommand_KEAO_LoginFromOtherServices()
        With FirefoxMTFGeckoWebBrowser
            If ActiveUserInfoIndex = 1 Then
                .Document.GetElementById("j_username").SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_KEAO_Username))
                .Document.GetElementById("j_password").SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_KEAO_Password))
            ElseIf ActiveUserInfoIndex = 2 Then
                .Document.GetElementById("j_username").SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_KEAO_Username2))
                .Document.GetElementById("j_password").SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_KEAO_Password2))
            End If

            Dim newforminput As Gecko.DOM.GeckoFormElement = .Document.Forms.Item(0)
            newforminput.submit()
            AddtoLogFile("KEAO_LoginFromOther on step " & ActiveStep & ": Success (j_username+j_password)")
        End With
    End Sub

    ''' <summary>
    ''' Fields are found by id here, unlike the name-based AADE login; failures are logged but
    ''' ActiveStep is not reset.
    ''' </summary>
    Private Sub ServiceCommand_EFKAIKA_Login()
        Try
            With FirefoxMTFGeckoWebBrowser
                .Document.GetElementById("j_username").SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_IKA_Username))
                .Document.GetElementById("j_password").SetAttribute("value", DecryptMe(ActiveUserInfo.Codes_IKA_Password))
                Dim newforminput As Gecko.DOM.GeckoFormElement = .Document.Forms.Item(0)
                newforminput.submit()
                AddtoLogFile("EFKAIKA_Login on step " & ActiveStep & ": Success (j_username+j_password)")
            End With
        Catch ex As Exception
            AddtoLogFile("EFKAIKA_Login on step " & ActiveStep & ": Failed (" & ex.Message & ")")
        End Try
    End Sub

    ''' <summary>
    ''' Selects an option by its 0-based position in the first element with this name; failures are
    ''' logged and ActiveStep is kept.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_SelectItemFromDropdownlistbyName(thename As String, selectednumber As Integer)
        Try
            With FirefoxMTFGeckoWebBrowser
                Dim ddl As GeckoSelectElement = .Document.GetElementsByName(thename)(0)
                ddl.Options.item(selectednumber).Selected = True
                AddtoLogFile("Tax_SelectDropdown-Name on step " & ActiveStep & ": Success")
            End With
        Catch ex As Exception
            AddtoLogFile("Tax_SelectDropdown-Name on step " & ActiveStep & ": Failed (" & thename & "-" & selectednumber & " / " & ex.Message & ")")
        End Try
    End Sub

    ''' <summary>
    ''' The id version logs only failures, not successes.
    ''' </summary>
    Private Sub ServiceCommand_Taxisnet_SelectItemFromDropdownlistbyID(theid As String, selectednumber As Integer)
        Try
            With FirefoxMTFGeckoWebBrowser
                Dim ddl As GeckoSelectElement = .Document.GetElementById(theid)
                ddl.Options.item(selectednumber).Selected = True
            End With
        Catch ex As Exception
            AddtoLogFile("Tax_SelectDropdown-ID on step " & ActiveStep & ": Failed (" & theid & "-" & selectednumber & " / " & ex.Message & ")")
        End Try
    End Sub

    ''' <summary>
    ''' Shows an instruction and blocks until the user presses OK; the flows above use this as a
    ''' manual wait for pages that change without a new document load. The text is also written to
    ''' the log.
    ''' </summary>
    Private Sub ServiceCommand_ShowUserActionMessagebox(thetext As String)
        MsgBox(thetext, vbInformation, "Ενέργεια χρήστη")
        AddtoLogFile("UserMessage on step " & ActiveStep & ": ''" & thetext & "''")
    End Sub

    ''' <summary>
    ''' True when at least one element has this class.
    ''' </summary>
    Private Function ServiceCheckExistsByClassName(thename) As Boolean
        With FirefoxMTFGeckoWebBrowser
            If .Document.GetElementsByClassName(thename).Length = 0 Then
                Return False
            Else
                Return True
            End If
        End With
    End Function

    ''' <summary>
    ''' True when at least one element has this name.
    ''' </summary>
    Private Function ServiceCheckExistsByName(thename) As Boolean
        With FirefoxMTFGeckoWebBrowser
            If .Document.GetElementsByName(thename).Length = 0 Then
                Return False
            Else
                Return True
            End If
        End With
    End Function

    ''' <summary>
    ''' True when an element with this id exists.
    ''' </summary>
    Private Function ServiceCheckExistsByID(theid) As Boolean
        With FirefoxMTFGeckoWebBrowser
            If CType(.Document, GeckoDomDocument).GetElementById(theid) Is Nothing Then
                Return False
            Else
                Return True
            End If
        End With
    End Function

    ''' <summary>
    ''' Only "value" is supported. Any other attribute name, or a missing element, returns an empty
    ''' string, and an exception is logged before the empty string is returned.
    ''' </summary>
    Private Function ServiceGetAttributeByID(theid As String, theattribute As String) As String 'Get the value of an element with this specific id
        Try
            With FirefoxMTFGeckoWebBrowser
                Dim element = CType(.Document, GeckoDomDocument).GetElementById(theid)
                If element Is Nothing Then
                    Return ""
                Else
                    Select Case theattribute
                        Case "value"
                            Return element.GetAttribute("value")
                    End Select
                End If
            End With
        Catch ex As Exception
            AddtoLogFile("ServiceGetAtribute-ID on step " & ActiveStep & ": Failed (" & theattribute & " / " & ex.Message & ")")
        End Try

        Return ""   'Just in case...
    End Function

    Private Sub ServiceOpenExternalToolStripButton_Click(sender As Object, e As EventArgs)
        ' Opens the page currently shown in the embedded browser through OpenExternalLink.
        OpenExternalLink(FirefoxMTFGeckoWebBrowser.Url.ToString)
    End Sub

    Private Sub FirefoxMTFGeckoWebBrowser_DomClick(sender As Object, e As DomMouseEventArgs) Handles FirefoxMTFGeckoWebBrowser.DomClick
        Dim element As GeckoHtmlElement = CType(e.Target.CastToGeckoElement(), GeckoHtmlElement)
        Dim theid As String = element.GetAttribute("id")
    End Sub

    Private Sub GoBackToolStripButton_Click(sender As Object, e As EventArgs)
        FirefoxMTFGeckoWebBrowser.GoBack()
    End Sub

    Private Sub GoForwardToolStripButton_Click(sender As Object, e As EventArgs)
        FirefoxMTFGeckoWebBrowser.GoForward()
    End Sub

    Private Sub FirefoxMTFGeckoWebBrowser_Click(sender As Object, e As EventArgs) Handles FirefoxMTFGeckoWebBrowser.Click

    End Sub
End Class
