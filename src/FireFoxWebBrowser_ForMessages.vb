Imports Gecko
Imports Gecko.Events

''' <summary>
''' Checks one client in Taxisnet: the unread e-notifications (UsersMessages_SearchType 0) or the
''' debts (1). The client is UsersMessages_SearchUserIndex during a checks-list run
''' (UsersMessages_OnProgress set), otherwise the client selected in the main list. It signs in
''' with the client's stored AADE codes, hands the result text to
''' MainWindow.SetUsersMessagesResultText, clears UsersMessages_OnProgress and closes.
''' Pages: the protected page below leads to the Taxisnet sign-in page (fields "username" and
''' "password", first form), as in FirefoxWebBrowser. Unread messages are the elements of class
''' "unread" on the messages page; the total of the debts is the element with id "totalDebt".
''' </summary>
Public Class FireFoxWebBrowser_ForMessages

    Private Const MessagesURL As String = "https://www1.aade.gr/taxisnet/mymessages/protected/messages.htm"
    Private Const DebtsURL As String = "https://www1.aade.gr/taxisnet/info/protected/debts.htm"

    Private ClientIndex As String = ""
    Private SignInSent As Boolean = False
    Private PagesLoaded As Integer = 0
    Private Finished As Boolean = False

    Private ReadOnly Property TargetURL As String
        Get
            Return If(UsersMessages_SearchType = 1, DebtsURL, MessagesURL)
        End Get
    End Property

    Private Sub FireFoxWebBrowser_ForMessages_Load(sender As Object, e As EventArgs) Handles Me.Load
        Xpcom.Initialize(RealDirectoryPath() & "firefox")
        GeckoPreferences.User("general.useragent.override") = "Mozilla/5.0 (Windows NT 10.0; Win64; x64; rv:73.0) Gecko/20100101 Firefox/73.0"

        Dim client As DataUsers
        If UsersMessages_OnProgress Then
            ClientIndex = CStr(UsersMessages_SearchUserIndex)
            client = UsersInfo(UsersMessages_SearchUserIndex)
        Else
            If ActiveUserInfo Is Nothing Then Finish("Δεν έχει επιλεγεί χρήστης.") : Exit Sub
            ClientIndex = ActiveUserInfo.Index
            client = ActiveUserInfo
        End If

        If client.Codes_AADE_Username = "" Or client.Codes_AADE_Password = "" Then
            Finish("Δεν υπάρχουν κωδικοί TAXISNET.")
            Exit Sub
        End If
        ForMessagesGeckoWebBrowser.Navigate(TargetURL)
    End Sub

    Private Sub ForMessagesGeckoWebBrowser_DocumentCompleted(sender As Object, e As GeckoDocumentCompletedEventArgs) Handles ForMessagesGeckoWebBrowser.DocumentCompleted
        If Finished Then Exit Sub
        PagesLoaded += 1
        Try
            With ForMessagesGeckoWebBrowser
                If .Document.GetElementsByName("password").Count > 0 Then
                    ' The sign-in page again after the codes were sent: Taxisnet refused them.
                    If SignInSent Then Finish("Αποτυχία σύνδεσης στο TAXISNET (λανθασμένοι κωδικοί ή μη διαθέσιμη υπηρεσία).") : Exit Sub
                    Dim client = If(UsersMessages_OnProgress, UsersInfo(UsersMessages_SearchUserIndex), ActiveUserInfo)
                    .Document.GetElementsByName("username").First.SetAttribute("value", DecryptMe(client.Codes_AADE_Username))
                    .Document.GetElementsByName("password").First.SetAttribute("value", DecryptMe(client.Codes_AADE_Password))
                    SignInSent = True
                    CType(.Document.Forms.Item(0), Gecko.DOM.GeckoFormElement).Submit()
                ElseIf .Url.AbsolutePath <> New Uri(TargetURL).AbsolutePath Then
                    If PagesLoaded > 5 Then Finish("Σφάλμα: η σελίδα του TAXISNET δεν φορτώθηκε (" & .DocumentTitle & ").") : Exit Sub
                    .Navigate(TargetURL)
                ElseIf UsersMessages_SearchType = 1 Then
                    Dim total = .Document.GetElementById("totalDebt")
                    Finish(If(total Is Nothing, "Δεν βρέθηκαν οφειλές.", "Οφειλές: " & Trim(total.TextContent)))
                Else
                    Dim unread = .Document.GetElementsByClassName("unread").Length
                    Finish(If(unread = 0, "Κανένα νέο μήνυμα.", unread & " νέα μηνύματα."))
                End If
            End With
        Catch ex As Exception
            Finish("Σφάλμα: " & ex.Message)
        End Try
    End Sub

    Private Sub Finish(resulttext As String)
        Finished = True
        AddtoLogFile("UsersMessages (" & ClientIndex & "): " & resulttext)
        MainWindow.SetUsersMessagesResultText(ClientIndex, resulttext)
        ' A single-client check from the users list has no checks-list row to show the result.
        If Not UsersMessages_OnProgress Then MsgBox(resulttext, vbInformation, Text)
        UsersMessages_OnProgress = False
        BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    ''' <summary>
    ''' Removes the cookies on close, so the next client does not reuse this client's session.
    ''' </summary>
    Private Sub FireFoxWebBrowser_ForMessages_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        CookieManager.RemoveAll()
        UsersMessages_OnProgress = False
    End Sub
End Class
