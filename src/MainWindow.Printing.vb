' Prints two fill-in forms for the active client and handles most toolbar, menu and client-list
' events of the main window. A form menu handler sets WhatEntipo, gathers the form's text through
' the EntypoText dialog into shared fields (YDText and the Eksousiodotisi fields), and saves with
' ExportAll unless CommandsSettings_SaveOnExit is set. PrintActions then gives PrintDocuments to
' the preview form and hides this window. The preview raises PrintPage, which reads ActiveUserInfo
' and WhatEntipo to draw the YD form over a background image, the authorization text, or a
' coordinate grid used to place fields on a scanned form. Other handlers open external pages, run
' web services by tag after pass checks, delete clients, refill the lists and open admin forms.
Partial Public Class MainWindow
    Inherits Form
#Region "Printing Routines"
    ''' <summary>
    ''' Character offset where the body text starts on the page; Substring(r, ...) is zero-based and
    ''' Mid(..., r + 1) is one-based, so both point at the same character.
    ''' </summary>
    Dim r%
    ''' <summary>
    ''' Draws one page for the form named by WhatEntipo; any other value draws nothing but still
    ''' disposes the fonts. e.HasMorePages is not set here, so a print job ends after this page.
    ''' </summary>
    Private Sub PrintDocuments_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocuments.PrintPage
        Dim PageWidth%, PageHeight%
        ' These fonts are created on every call and disposed at the end of the handler, so any
        ' font added here needs the same disposal.
        Dim fnt As New Font("Arial", 16)
        Dim EntipoFont As New Font("Arial", 10)
        Dim SmallFont = New Font("Arial", 8)
        Dim CapitalFont = New Font("Arial", 24)
        Dim BoldFont = New Font("Arial", 16)
        Dim DOY$ = ActiveUserInfo.DOY
        Dim OnomaSoulmate$ = ActiveUserInfo.OnomaSoulmate
        Dim EponimoSoulmate$ = ActiveUserInfo.EponimoSoulmate
        Dim AFMSoulmate$ = ActiveUserInfo.AFMSoulmate
        Dim IDIssueDate$ = ActiveUserInfo.IDIssueDate.ToShortDateString
        Dim IDIssueService$ = ActiveUserInfo.IDIssueService
        Dim Onoma$ = ActiveUserInfo.Onoma
        Dim Eponimo$ = ActiveUserInfo.Eponimo
        Dim NamePatera$ = ActiveUserInfo.OnomaPatera
        Dim EponimoPatera$ = ActiveUserInfo.EponimoPatera
        Dim NameMitera$ = ActiveUserInfo.OnomaMiteras
        Dim EponimoMitera$ = ActiveUserInfo.EponimoMiteras
        Dim HmerominiaGennisis$ = ActiveUserInfo.HmerominiaGennisis.ToShortDateString
        Dim HmerominiaGennisisText$ = HmerominiaGennisis
        ' This sentinel date counts as no birth date, so the form field stays blank instead of
        ' printing it as spoken text.
        If Not ActiveUserInfo.HmerominiaGennisis = DateSerial(1900, 1, 1) Then
            HmerominiaGennisisText = SayDate(HmerominiaGennisis)
        Else
            HmerominiaGennisisText = ""
        End If
        Dim ToposGennisis$ = ActiveUserInfo.ToposGennisis
        Dim AT$ = ActiveUserInfo.IDNumber
        Dim KatoikiaTK$ = ActiveUserInfo.HomeAddress_Telephone
        Dim KatoikiaPoli$ = ActiveUserInfo.HomeAddress_City
        Dim KatoikiaOdos$ = ActiveUserInfo.HomeAddress_Street
        Dim KatoikiaNo$ = ActiveUserInfo.HomeAddress_Number
        Dim KatoikiaTaxKod$ = ActiveUserInfo.HomeAddress_TK
        Dim EpaggelmaProf$ = ActiveUserInfo.WorkAddress_Profession
        Dim EpaggelmaOdos$ = ActiveUserInfo.WorkAddress_Street
        Dim EpaggelmaNo$ = ActiveUserInfo.WorkAddress_Number
        Dim EpaggelmaTaxKod$ = ActiveUserInfo.WorkAddress_TK
        Dim Email$ = ActiveUserInfo.Email
        Dim ForeignCitizen As Boolean = ActiveUserInfo.IsForeigner
        Dim ForeignCitizenCountry$ = ActiveUserInfo.Foreigner_Country

        ' Splits AFM into single characters; Mid returns an empty string past the end, so a
        ' 7-character AFM leaves entries 7 and 8 empty.
        Dim AFMArray$(8)
        Dim AFM$ = ActiveUserInfo.AFM
        For AFMIndex As Byte = 0 To 8
            AFMArray(AFMIndex) = Mid(AFM, AFMIndex + 1, 1)
        Next
        Dim LineWork%
        Dim TextWidth%, TextHeight% 'For the page
        Dim NoOfLines%
        Dim LinesFilled% 'εξουσιοδότηση
        Dim TextLeftMargin%, TextTopMargin%

        TextHeight = 0
        TextWidth = 0
        LinesFilled = 0
        LineWork = 0
        ' Subtracted from the paper width to get TextWidth; for A4 (827 hundredths of an inch
        ' wide) this gives 727.
        Const ComBorder As Integer = 100

        Dim PageSetting = PrintDocuments.DefaultPageSettings
        ' Picks the first A4 size the printer lists; if it lists none, the paper size already set
        ' is kept and all sizes below come from it.
        For PaperIndex% = 0 To PrintDocuments.PrinterSettings.PaperSizes.Count - 1
            If PrintDocuments.PrinterSettings.PaperSizes(PaperIndex).Kind = Printing.PaperKind.A4 Then
                Dim PageSize = PrintDocuments.PrinterSettings.PaperSizes(PaperIndex)
                PageSetting.PaperSize = PageSize
                Exit For
            End If
        Next
        ' With A4 (1169 tall) and the default 100 margins this gives 969 units of usable height.
        TextHeight = PageSetting.PaperSize.Height - PageSetting.Margins.Top - PageSetting.Margins.Bottom
        TextWidth = PageSetting.PaperSize.Width - ComBorder

        TextLeftMargin = PrintDocuments.DefaultPageSettings.Margins.Left
        TextTopMargin = PrintDocuments.DefaultPageSettings.Margins.Top

        PageWidth = PageSetting.PaperSize.Width
        PageHeight = PageSetting.PaperSize.Height
        PageSetting = Nothing
        ' CInt rounds to nearest, so a font height of 16 gives 969 / 16 = 60.56, stored as 61.
        NoOfLines = CInt(TextHeight / EntipoFont.Height)
        ' With the default left margin of 100 the rectangle starts at x 0, y 10 and covers the
        ' whole paper size, so background images are stretched to the page in the default
        ' hundredth-of-an-inch units.
        Dim RectHead = New Rectangle(PrintDocuments.DefaultPageSettings.Margins.Left - 100, 10, PageWidth, PageHeight)
        Select Case WhatEntipo
            ' Calibration mode: draws a chosen form image with a labelled grid so fixed drawing
            ' coordinates can be read off it.
            Case "Cords"
                'Εισάγωγή αρχείου με συντεταγμένες
                Dim FormName = InputBox("Γράψτε το όνομα του αρχείου εικόνας του εντύπου μαζί με την κατάληξη του αρχείου (χωρίς τη διαδρομή, πρέπει να είναι στον κατάλογο ''forms''", "Όνομα αρχείου εικόνας")
                'Διαμόρφωση συντεταγμένων
                If Not FormName = "" Then
                    ' An empty name, which is also what InputBox returns on Cancel, skips the
                    ' drawing; the file is looked up under the application's forms folder.
                    Dim FormImage = New Bitmap(My.Application.Info.DirectoryPath & "\forms\" & FormName)
                    e.Graphics.DrawImage(FormImage, RectHead)
                    'Checking if the paper is parallel with the X,Y axis.
                    'Διαμόρφωση κατακορύφου
                    Dim X_Y% = 80
                    ' Horizontal lines every 40 units from 80 to 1000 inclusive, 24 in all, each
                    ' labelled with its Y value at x 20, 10 units above the line.
                    Do Until X_Y > 1000
                        e.Graphics.DrawString(X_Y, EntipoFont, Brushes.Black, 20, X_Y - 10)
                        e.Graphics.DrawLine(Pens.IndianRed, New Point(50, X_Y), New Point(770, X_Y))
                        X_Y += 40
                    Loop
                    Dim X_X% = 80
                    ' Vertical lines every 40 units from 80 to 720 inclusive, 17 in all, labelled
                    ' at y 20 and running from y 50 to 1050.
                    Do Until X_X > 720
                        e.Graphics.DrawString(X_X, EntipoFont, Brushes.Black, X_X - 10, 20)
                        e.Graphics.DrawLine(Pens.IndianRed, New Point(X_X, 50), New Point(X_X, 1050))
                        X_X += 40
                    Loop

                End If
            ' Field positions are fixed to match the yd.png background, so a change to that image
            ' needs the coordinates below moved with it.
            Case "YD"
                'ΥΠΕΥΘΥΝΗ ΔΗΛΩΣΗ
                Dim HeadImage = New Bitmap(My.Application.Info.DirectoryPath & "\forms\yd.png")
                e.Graphics.DrawImage(HeadImage, RectHead)
                HeadImage.Dispose()

                ' Rows are 32 units apart: names at 315, parents at 347 and 379, birth date 411,
                ' birthplace 443, AT and KatoikiaTK 475, address 507, AFM and email 539; the body
                ' then starts 90 lower at 629.
                Dim TopDatesY% = 315
                'Δήλωση διεύθυνσης κλπ.
                e.Graphics.DrawString(Onoma, EntipoFont, Brushes.Black, 160, TopDatesY)
                e.Graphics.DrawString(Eponimo, EntipoFont, Brushes.Black, 500, TopDatesY)
                TopDatesY += 32
                e.Graphics.DrawString(NamePatera, EntipoFont, Brushes.Black, 240, TopDatesY)
                TopDatesY += 32
                e.Graphics.DrawString(NameMitera, EntipoFont, Brushes.Black, 240, TopDatesY)
                TopDatesY += 32
                e.Graphics.DrawString(HmerominiaGennisisText, EntipoFont, Brushes.Black, 240, TopDatesY)
                TopDatesY += 32
                e.Graphics.DrawString(ToposGennisis, EntipoFont, Brushes.Black, 240, TopDatesY)
                TopDatesY += 32
                e.Graphics.DrawString(AT, EntipoFont, Brushes.Black, 240, TopDatesY)
                e.Graphics.DrawString(KatoikiaTK, EntipoFont, Brushes.Black, 500, TopDatesY)
                TopDatesY += 32
                e.Graphics.DrawString(KatoikiaPoli, EntipoFont, Brushes.Black, 180, TopDatesY)
                e.Graphics.DrawString(KatoikiaOdos, EntipoFont, Brushes.Black, 408, TopDatesY)
                e.Graphics.DrawString(KatoikiaNo, EntipoFont, Brushes.Black, 610, TopDatesY)
                e.Graphics.DrawString(KatoikiaTaxKod, EntipoFont, Brushes.Black, 690, TopDatesY)
                TopDatesY += 32
                e.Graphics.DrawString("ΑΦΜ: " & AFM, EntipoFont, Brushes.Black, 240, TopDatesY)
                e.Graphics.DrawString(Email, EntipoFont, Brushes.Black, 550, TopDatesY)
                TopDatesY += 90
                LineWork = 0
                ' LineLimit keeps only whole lines that fit in the box, so MeasureString and
                ' DrawString agree on what is laid out.
                Dim FmtEntipo = New StringFormat(StringFormatFlags.LineLimit)
                ' Fills down to the bottom margin: with default settings 100 + 969 - 629 = 440
                ' units, ending at 1069, which is 1169 minus the bottom margin of 100.
                Dim YDTextHeight% = TextTopMargin + TextHeight - TopDatesY
                Dim Entipo = New RectangleF(50, TopDatesY, TextWidth, YDTextHeight)
                ' MeasureString returns through its ByRef arguments the number of characters that
                ' fit (LineWork) and the lines used (LinesFilled) for the text from offset r on.
                e.Graphics.MeasureString(Mid(YDText, r + 1), EntipoFont, New SizeF(TextWidth, YDTextHeight), FmtEntipo, LineWork, LinesFilled)
                ' If the measured cut lands inside a word, LineWork is walked back to the nearest
                ' earlier space or line feed and then moved forward one so that character is kept. The
                ' outer check guarantees r + LineWork is a valid index before any Substring call.
                If r + LineWork < YDText.Length Then
                    If Not YDText.Substring((r + LineWork), 1) = " " And Not YDText.Substring((r + LineWork), 1) = vbLf Then
                        ' Example: in "ab cd" with a cut at index 4 ('d'), the walk stops at the
                        ' space at index 2 and the increment gives 3, so "ab " is drawn. With no
                        ' earlier space or line feed the walk stops at 0 and the increment leaves
                        ' 1.
                        Do Until LineWork <= 0 OrElse YDText.Substring((r + LineWork), 1) = " " OrElse YDText.Substring((r + LineWork), 1) = vbLf
                            LineWork -= 1
                        Loop
                        LineWork += 1
                    End If
                End If
                ' LineWork comes from measuring the text from r on, so r + LineWork never passes
                ' the end of YDText here.
                e.Graphics.DrawString(YDText.Substring(r, LineWork), EntipoFont, Brushes.Black, Entipo, FmtEntipo)
            Case "Exousiodotisi"
                ' Builds the whole authorization sentence from the active client and the values
                ' stored by the authorization menu handler.
                Dim EntipoText$ = "Ο/Η υπογεγραμμένος/η " & Onoma & " " & Eponimo & " (όνομα πατρός: " & NamePatera & ") " &
                    "με Α.Δ.Τ. " & AT & " και ΑΦΜ " & AFM & " εξουσιοδοτώ τον " & EksousiodotisiPerson &
                    " του " & EksousiodotisiFatherName & ", με Α.Δ.Τ. " & EksousiodotisiAT & " και ΑΦΜ " & EksousiodotisiAFM & " όπως " & EksousiodotisiText & "."
                'Σχηματισμός γραμμάτων και εκτύπωση
                fnt.Dispose()
                ' The first font is disposed before being replaced; the underlined copy made here
                ' is disposed with the others at the end of the handler.
                fnt = New Font(CapitalFont, FontStyle.Underline)
                ' Heading at y 70 and body 80 lower at 150.
                Dim TopDatesY% = 70
                e.Graphics.DrawString("ΕΞΟΥΣΙΟΔΟΤΗΣΗ", CapitalFont, Brushes.Black, 250, TopDatesY)
                TopDatesY += 80
                LineWork = 0
                Dim FmtEntipo = New StringFormat(StringFormatFlags.LineLimit)
                Dim Entipo = New RectangleF(50, TopDatesY, TextWidth, TextHeight)
                ' The body is measured and drawn with BoldFont, which is Arial 16 in regular
                ' style, so the break search below matches what is drawn.
                e.Graphics.MeasureString(Mid(EntipoText, r + 1), BoldFont, New SizeF(TextWidth, TextHeight), FmtEntipo, LineWork, LinesFilled)
                If r + LineWork < EntipoText.Length Then
                    If Not EntipoText.Substring((r + LineWork), 1) = " " And Not EntipoText.Substring((r + LineWork), 1) = vbLf Then
                        Do Until LineWork <= 0 OrElse EntipoText.Substring((r + LineWork), 1) = " " OrElse EntipoText.Substring((r + LineWork), 1) = vbLf
                            LineWork -= 1
                        Loop
                        LineWork += 1
                    End If
                End If
                e.Graphics.DrawString(EntipoText.Substring(r, LineWork), BoldFont, Brushes.Black, Entipo, FmtEntipo)
                TopDatesY += (LinesFilled * 30)
                ' FormatDateTime with ShortDate uses the system's short date format for the
                ' printing date.
                e.Graphics.DrawString("Θεσσαλονίκη, " & FormatDateTime(System.DateTime.Now(), DateFormat.ShortDate), BoldFont, Brushes.Black, 450, TopDatesY)

                TopDatesY += 20
                e.Graphics.DrawString("Ο εξουσιοδοτών", BoldFont, Brushes.Black, 485, TopDatesY)
        End Select
        ' Disposes whichever font fnt holds now: the first one when no authorization was drawn,
        ' otherwise the underlined copy.
        fnt.Dispose()
        EntipoFont.Dispose()
        SmallFont.Dispose()
        CapitalFont.Dispose()
        BoldFont.Dispose()

    End Sub
    ''' <summary>
    ''' The preview control raises PrintPage to render, so WhatEntipo and the form fields must be
    ''' set before this is called; the window is hidden (0 converts to False) while the preview is
    ''' open.
    ''' </summary>
    Sub PrintActions()
        PrintPreviewForm.PrintPreviewControl.Document = PrintDocuments
        PrintPreviewForm.Show()
        Visible = 0
    End Sub
    Private Sub Documents_YDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Documents_YDToolStripMenuItem.Click
        WhatEntipo = "YD"
        EntypoText.ClearAll()
        EntypoText.Text = "Υπεύθυνη Δήλωση"
        ' Disables the authorization detail fields, which the YD form does not use.
        EntypoText.EksousiodotisiDetailsGroupBox.Enabled = 0
        EntypoText.EntypoLabel.Text = "Γράψτε το κείμενο της υπεύθυνης δήλωσης με μορφή ''(δηλώνω ότι...)''"
        EntypoText.EntypoTextBox.Text = YDText
        ' Selects the earlier text so typing replaces it.
        EntypoText.EntypoTextBox.SelectAll()
        ' Only OK stores the new text and prints; Cancel leaves YDText as it was.
        If EntypoText.ShowDialog = DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            YDText = EntypoText.EntypoTextBox.Text
            ' When save-on-exit is off, the new text is saved at once.
            If Not CommandsSettings_SaveOnExit Then ExportAll(False)
            PrintActions()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Double-click edits only when a row is selected, going through the edit button so it follows
    ''' the same path.
    ''' </summary>
    Private Sub MainUsersListView_DoubleClick(sender As Object, e As EventArgs) Handles MainUsersListView.DoubleClick
        If Not MainUsersListView.SelectedItems.Count > 0 Then Return
        UsersActions_EditToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Focus and selection changes both rebuild the window for the selected client.
    ''' </summary>
    Private Sub MainUsersListView_GotFocus(sender As Object, e As EventArgs) Handles MainUsersListView.GotFocus
        FormArrangebySelectedUser()
        Return
    End Sub

    Private Sub MainUsersListView_KeyUp(sender As Object, e As KeyEventArgs) Handles MainUsersListView.KeyUp
        ' The Delete key goes through the delete button, so its confirmation still applies.
        If e.KeyCode = Keys.Delete Then UsersActions_DeleteToolStripButton.PerformClick()
    End Sub

    Private Sub MainUsersListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MainUsersListView.SelectedIndexChanged
        FormArrangebySelectedUser()
        Return
    End Sub

    ''' <summary>
    ''' Fills the dialog with the last authorization values, so earlier entries come back for
    ''' editing.
    ''' </summary>
    Private Sub Documents_ExousiodotisiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Documents_ExousiodotisiToolStripMenuItem.Click
        WhatEntipo = "Exousiodotisi"
        EntypoText.ClearAll()
        EntypoText.Text = "Εξουσιοδότηση"
        EntypoText.EksousiodotisiDetailsGroupBox.Enabled = 1
        EntypoText.EntypoLabel.Text = "Γράψτε το σκοπό της εξουσιοδότησης με μορφή '(όπως) υποβάλλει τα απαραίτητα δικαιολογητικά για...''"
        EntypoText.PersonNameTextBox.Text = EksousiodotisiPerson
        EntypoText.PersonFatherTextBox.Text = EksousiodotisiFatherName
        EntypoText.PersonATTextBox.Text = EksousiodotisiAT
        EntypoText.PersonAFMTextBox.Text = EksousiodotisiAFM
        EntypoText.EntypoTextBox.Text = EksousiodotisiText
        EntypoText.EntypoTextBox.SelectAll()
        ' On OK all five values are stored before saving and printing; on Cancel none of them
        ' change.
        If EntypoText.ShowDialog = DialogResult.OK Then
            EksousiodotisiPerson = EntypoText.PersonNameTextBox.Text
            EksousiodotisiFatherName = EntypoText.PersonFatherTextBox.Text
            EksousiodotisiAT = EntypoText.PersonATTextBox.Text
            EksousiodotisiAFM = EntypoText.PersonAFMTextBox.Text
            EksousiodotisiText = EntypoText.EntypoTextBox.Text
            If Not CommandsSettings_SaveOnExit Then ExportAll(False)
            PrintActions()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' ResizeEnd is not raised on maximize or restore, so SizeChanged also resizes the columns.
    ''' </summary>
    Private Sub MainWindow_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ResizeMainColumns()
    End Sub

    Private Sub MainWindow_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ResizeMainColumns()
    End Sub

    Private Sub Main_FacebookToolStripButton_Click(sender As Object, e As EventArgs) Handles Main_FacebookToolStripButton.Click
        OpenExternalLink("https://social.example/taxhelper-page")
    End Sub

    Private Sub Main_WebpageToolStripButton_Click(sender As Object, e As EventArgs) Handles Main_WebpageToolStripButton.Click
        OpenExternalLink("https://www.taxhelper.example/")
    End Sub

    ''' <summary>
    ''' Resets the search to the first category; the list is refilled here only when
    ''' CommandsSettings_RefreshOnType is off.
    ''' </summary>
    Private Sub UserActions_EraseSearchToolStripButton_Click(sender As Object, e As EventArgs) Handles UserActions_EraseSearchToolStripButton.Click
        UserActions_SearchToolStripTextBox.Text = ""
        UserActions_SearchCategoriesToolStripComboBox.SelectedIndex = 0
        If Not CommandsSettings_RefreshOnType Then FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub

    Private Sub Tools_AFMSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_AFMSearchToolStripMenuItem.Click
        OpenExternalLink("https://www.vrisko.gr/afm-etairies")
    End Sub

    Private Sub Tools_TKSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_TKSearchToolStripMenuItem.Click
        OpenExternalLink("https://www.vrisko.gr/tk-taxydromikoi-kodikes")
    End Sub

    Private Sub UsersActions_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles UsersActions_DeleteToolStripButton.Click
        If Not (MainUsersListView.SelectedItems.Count > 0) Then
            Return
        End If
        ' Only an explicit No stops the delete; any other answer goes on.
        Select Case MsgBox("Με αυτή τη διαδικασία θα διαγράψετε όλα τα αποθηκευμένα δεδομένα για τον επιλεγμένο χρήστη. Η διαδικασία δεν μπορεί να αναιρεθεί. Θέλετε να συνεχίσετε;",
                           vbQuestion + vbYesNo, "Επιβεβαίωση χρήστη")
            Case vbNo
                Return
        End Select
        Cursor = Cursors.WaitCursor
        Try
            ' Removes only the first selected row; its Text is converted implicitly to the index
            ' into UsersInfo.
            UsersInfo.RemoveAt(MainUsersListView.SelectedItems(0).Text)
            ExportAll(1)
            MsgBox("Η διαγραφή ολοκληρώθηκε επιτυχώς.", vbInformation, "Επιτυχία")
        Catch ex As Exception
            ' The cursor is reset before the message box so the error does not show with a wait
            ' cursor.
            Cursor = Cursors.Default
            MsgBox(ex.Message, vbCritical, "Αποτυχία")
        End Try
        ' The lists are refilled on both success and failure so they match UsersInfo (the checks
        ' list keeps client indices).
        FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
        FillUsersMessagesList()
        Cursor = Cursors.Default
    End Sub

    Private Sub UserActions_ShowAllToolStripButton_CheckStateChanged(sender As Object, e As EventArgs) Handles UserActions_ShowAllToolStripButton.CheckStateChanged
        ' Stores and saves the setting before refilling, so the choice persists across runs.
        CommandsSettings_ShowInactiveUsers = UserActions_ShowAllToolStripButton.Checked
        ExportSettings()
        FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub

    Private Sub UserActions_TaxisnetMessagesToolStripButton_Click(sender As Object, e As EventArgs) Handles UserActions_TaxisnetMessagesToolStripButton.Click
        ' Needs exactly one selected client, then the pass check for that service, before starting
        ' it.
        If Not MainUsersListView.SelectedItems.Count = 1 Then Return
        If Not ServicesControlCenterPass("taxisnet") Then Return
        StartWebServicebyTag("Taxisnet_Messages")
    End Sub

    Private Sub Tools_CheckIBANBanks_EthnikiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Click
        OpenExternalLink("https://www.nbg.gr/el/idiwtes/kathimerines-sunallages/online-trapezika-ergaleia/upologistis-iban")
    End Sub

    Private Sub Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Click
        OpenExternalLink("https://www.winbank.gr/sites/idiwtes/el/Pages/Structure/WinbankIBANCalculator.aspx")
    End Sub

    Private Sub Tools_CheckIBANBanks_AlphaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_CheckIBANBanks_AlphaToolStripMenuItem.Click
        OpenExternalLink("https://www.alpha.gr/el/idiotes/katatheseis/iban")
    End Sub

    Private Sub Tools_CheckIBANBanks_EurobankToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_CheckIBANBanks_EurobankToolStripMenuItem.Click
        OpenExternalLink("https://www.eurobank.gr/el/retail/iban-calculator")
    End Sub

    Private Sub Tools_CheckIBANBanks_AtticaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_CheckIBANBanks_AtticaToolStripMenuItem.Click
        OpenExternalLink("https://ebanking.crediabank.com")
    End Sub

    Private Sub Tools_InsertClientsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_InsertClientsToolStripMenuItem.Click
        ' Refills the list only when the wizard ends with OK.
        If InsertClientsWizard.ShowDialog = DialogResult.OK Then FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub

    Private Sub Main_ServicesToolStripDropDownButton_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Main_ServicesToolStripDropDownButton.DropDownItemClicked
        ' Items whose Tag is empty or absent do nothing.
        If Not e.ClickedItem.Tag <> "" Then Return
        ' Tag format is "command" or "command|pass": the first part names the commands file, the
        ' optional second the pass check to run.
        Dim ServiceArgument = Split(e.ClickedItem.Tag, "|")
        If Not IsCommandsFileExists(ServiceArgument(0)) Then
            MsgBox("Η υπηρεσία αυτή δεν είναι διαθέσιμη.", vbCritical, "Δεν βρέθηκαν οδηγίες")
            Return
        End If

        ' Only a two-part tag runs pass checks: "X|keao" runs ServicesControlCenterPass and then
        ' KEAOControlCenterPass, while "X" or "X|a|b" runs none.
        If ServiceArgument.Count = 2 Then
            If Not ServiceArgument(1) = "" Then
                If Not ServicesControlCenterPass(ServiceArgument(1)) Then Return
                If ServiceArgument(1) = "keao" Then If Not KEAOControlCenterPass() Then Return
            End If
        End If

        ' This service needs names, parents' names, a real birth date, AFM and IDNumber; each
        ' missing item shows its own message and stops before the service starts.
        If ServiceArgument(0) = "Other_ExwAMKA" Then
            If ActiveUserInfo.Eponimo = "" Or ActiveUserInfo.Onoma = "" Or ActiveUserInfo.OnomaPatera = "" Or ActiveUserInfo.OnomaMiteras = "" Then
                MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητα το ονοματεπώνυμο και το όνομα πατέρα και μητέρας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbCritical, "Ελλιπή στοιχεία")
                Return
            End If
            If ActiveUserInfo.HmerominiaGennisis = DateSerial(1900, 1, 1) Then
                MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητη η ημερομηνία γέννησης. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbCritical, "Ελλιπή στοιχεία")
                Return
            End If
            If ActiveUserInfo.AFM = "" Then
                MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο ΑΦΜ. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbCritical, "Ελλιπή στοιχεία")
                Return
            End If
            If ActiveUserInfo.IDNumber = "" Then
                MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο αριθμός ταυτότητας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbCritical, "Ελλιπή στοιχεία")
                Return
            End If
        End If
        StartWebServicebyTag(ServiceArgument(0))
    End Sub

    Private Sub Main_BlogToolStripButton_Click(sender As Object, e As EventArgs) Handles Main_BlogToolStripButton.Click
        OpenExternalLink("https://www.taxhelper.example/category/updates/")
    End Sub

    Private Sub GetInfoFromAMKAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GetInfoFromAMKAToolStripMenuItem.Click
        ' Resets the form and loads its login users before showing it with the AFM option selected
        ' (1 converts to True).
        GetInfofromAMKAorAFM.ClearAll()
        GetInfofromAMKAorAFM.FillIKALoginUsers()
        GetInfofromAMKAorAFM.CheckAFMRadioButton.Checked = 1
        GetInfofromAMKAorAFM.Show()
    End Sub

    Private Sub Main_ServicesToolStripDropDownButton_Click(sender As Object, e As EventArgs) Handles Main_ServicesToolStripDropDownButton.Click
    End Sub

#Region "Admin Tools"
    ''' <summary>
    ''' Admin forms open modeless, so the main window stays usable.
    ''' </summary>
    Private Sub AdminTools_ServicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_ServicesToolStripMenuItem.Click
        Admin_ServicesEdit.Show()
    End Sub

    Private Sub AdminTools_TestBrowserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_TestBrowserToolStripMenuItem.Click
        Admin_TestBrowser.Show()
    End Sub

    Private Sub AdminTools_CommandsFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_CommandsFilesToolStripMenuItem.Click
        AdminCommandsFiles.Show()
    End Sub
#End Region

#Region "Simaseis pelaton"
    Private Sub UsersMessages_RunToolStripButton_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub UsersActions_AddToUserMessagesListToolStripButton_Click(sender As Object, e As EventArgs) Handles UsersActions_AddToUserMessagesListToolStripButton.Click
        If MainUsersListView.SelectedItems.Count = 0 Then Return
        ' Each selected row's Text is used as the UsersInfo index, and that client's AFM is added
        ' to the messages list.
        For i% = 0 To MainUsersListView.SelectedItems.Count - 1
            AddEntryToUsersMessagesListview(UsersInfo(MainUsersListView.SelectedItems(i).Text).AFM)
        Next
        ' Rebuilds the stored string from the whole messages list view, not just the added rows,
        ' and saves the settings.
        CommandsSettings_UsersMessagesString = CodesProc_CreateUsersMessagesStringFromListview(UsersMessagesListView)
        ExportSettings()
        MsgBox("Η διαδικασία ολοκληρώθηκε.", vbInformation, "Ολοκλήρωση διαδικασίας")
        Return
    End Sub
#End Region
End Class
