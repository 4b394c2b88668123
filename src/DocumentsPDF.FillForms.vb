' Fills PDF form templates with data about the active user and any chosen related people, saves
' each filled copy under a date-prefixed name in the docs folder, and offers to open it. One click
' handler on the OK toolbar button reads the button's Tag to pick one of nine form kinds. Each
' branch checks its dialog controls, loads its template from the templates folder, writes values
' into AcroForm fields by name using an embedded Unicode font, and closes the document. Person
' data comes from ActiveUserInfo, and from UsersInfo through keys held in text box Tags or list
' view item text. Every early Exit Sub comes before the wait cursor is set, so none of them leaves
' it showing.
Imports iText.Forms
Imports iText.Forms.Fields
Imports iText.Kernel.Pdf
Imports iText.Kernel.Font
Imports iText.IO.Font

Partial Public Class DocumentsPDF
    Inherits Form

    ''' <summary>
    ''' Builds the whole document on the UI thread inside this handler. The Tag is matched as a
    ''' string against the Case labels, so it must already hold one of them; a Tag that matches no
    ''' label makes the click do nothing. Every branch follows the same order: checks that may
    ''' leave, wait cursor, build and close the PDF, prompt to open, then restore the cursor after
    ''' the Try.
    ''' </summary>
    Private Sub OKToolStripButton_Click(sender As Object, e As EventArgs) Handles OKToolStripButton.Click

        Select Case OKToolStripButton.Tag
            ' Authorisation form. The person who authorises is always ActiveUserInfo, and the
            ' authorised person is an optional UsersInfo entry.
            Case "eksousiodotisi"

                ' The warning only appears while the details group is enabled. With the group
                ' disabled, an empty authorised person goes through without a prompt.
                If EksousiodotisiDetailsGroupBox.Enabled Then
                    ' A Yes answer lets generation go on with no authorised person. The fill step
                    ' further down tests this box's Tag, not its Text, so those two values decide
                    ' different things.
                    If DocsEksousiodotisi_ActiveClientTextBox.Text = "" Then
                        If MsgBox("Δεν έχει επιλεγεί εξουσιοδοτούμενος. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = vbNo Then
                            Exit Sub
                        End If
                    End If
                End If

                ' Unlike the person check above, an empty body text is a hard stop. There is no
                ' option to continue, and focus returns to the text box so the user can type it.
                If DocsEksousiodotisi_TextTextBox.Text = "" Then
                    MsgBox("Γράψτε το κείμενο που θέλετε να φαίνεται στο έντυπο " & Me.Text & ".", MsgBoxStyle.Critical, "Κενό κείμενο")
                    DocsEksousiodotisi_TextTextBox.Focus()
                    Exit Sub
                End If

                ' SaveFields runs before the PDF is built, and only this branch and the "yd"
                ' branch call it. The values on the dialog are therefore stored even if generation
                ' fails afterwards.
                SaveFields()
                ' The wait cursor is set only after all checks have passed. Each path that follows
                ' reaches the cursor reset after the Try block.
                Me.Cursor = Cursors.WaitCursor

                Try
                    ' The output path joins the application folder, the docs subfolder, a date
                    ' string from GetDateForFilename, a fixed label and the user's Eponimo and
                    ' Onoma in brackets. If RealDirectoryPath returned a folder ending in a
                    ' backslash, the file would go in its docs subfolder as "<date>-<label>
                    ' [Eponimo Onoma].pdf". RealDirectoryPath must end with a separator because
                    ' nothing here adds one.
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΕΞΟΥΣΙΟΔΟΤΗΣΗ [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\eksousiodotisi.pdf"), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    ' Tells iText to build new appearance streams for the fields it changes.
                    ' Without this, a viewer could show a field's old or empty look even though
                    ' its value has been set.
                    form.SetGenerateAppearance(True)

                    ' The font is loaded from arial.ttf next to the application, with Identity-H
                    ' encoding. This lets the Greek text in the values be written with the font
                    ' embedded. If the file is missing, CreateFont throws and the outer Catch
                    ' reports it.
                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    ' Each field is written only if the template has it, because GetField returns
                    ' Nothing for an unknown name. A template without a field simply leaves it out
                    ' rather than failing. Here a fixed prefix comes before Onoma then Eponimo,
                    ' while the authorised person's name below uses Eponimo then Onoma.
                    If form.GetField("onomateponimo") IsNot Nothing Then form.GetField("onomateponimo").SetValue("ος/η " & ActiveUserInfo.Onoma & " " & ActiveUserInfo.Eponimo, font1, 12.0F)
                    If form.GetField("onomapatera") IsNot Nothing Then form.GetField("onomapatera").SetValue(ActiveUserInfo.OnomaPatera, font1, 12.0F)
                    If form.GetField("onomamiteras") IsNot Nothing Then form.GetField("onomamiteras").SetValue(ActiveUserInfo.OnomaMiteras, font1, 12.0F)
                    If form.GetField("poli") IsNot Nothing Then form.GetField("poli").SetValue(ActiveUserInfo.HomeAddress_City, font1, 12.0F)
                    ' Street and number share one field, joined by a single space. The next line
                    ' does the same for TK and area.
                    If form.GetField("dieuthinsi") IsNot Nothing Then form.GetField("dieuthinsi").SetValue(ActiveUserInfo.HomeAddress_Street & " " & ActiveUserInfo.HomeAddress_Number, font1, 12.0F)
                    If form.GetField("perioxi_tk") IsNot Nothing Then form.GetField("perioxi_tk").SetValue(ActiveUserInfo.HomeAddress_TK & " " & ActiveUserInfo.HomeAddress_Area, font1, 12.0F)
                    If form.GetField("adt") IsNot Nothing Then form.GetField("adt").SetValue(ActiveUserInfo.IDNumber, font1, 12.0F)

                    ' The Tag holds the UsersInfo key of the chosen person, and an empty Tag means
                    ' no one was chosen, so the whole block is skipped. In VB's loose Object
                    ' comparison a Tag of Nothing also equals "", so an unset Tag is skipped too.
                    If DocsEksousiodotisi_ActiveClientTextBox.Tag <> "" Then
                        ' Every member access inside this With reads the UsersInfo entry for that
                        ' key, not ActiveUserInfo. If the lookup throws, the outer Catch shows its
                        ' message and no file is reported as created.
                        With UsersInfo(DocsEksousiodotisi_ActiveClientTextBox.Tag)
                            If form.GetField("eksosiodotimenos_onoma") IsNot Nothing Then form.GetField("eksosiodotimenos_onoma").SetValue(.Eponimo & " " & .Onoma, font1, 12.0F)
                            If form.GetField("eksosiodotimenos_poli") IsNot Nothing Then form.GetField("eksosiodotimenos_poli").SetValue(.HomeAddress_City, font1, 12.0F)
                            If form.GetField("eksosiodotimenos_dieuthinsi") IsNot Nothing Then form.GetField("eksosiodotimenos_dieuthinsi").SetValue(.HomeAddress_Street & " " & .HomeAddress_Number, font1, 12.0F)
                            If form.GetField("eksosiodotimenos_perioxi_tk") IsNot Nothing Then form.GetField("eksosiodotimenos_perioxi_tk").SetValue(.HomeAddress_TK & " " & .HomeAddress_Area, font1, 12.0F)
                            If form.GetField("eksosiodotimenos_adt") IsNot Nothing Then form.GetField("eksosiodotimenos_adt").SetValue(.IDNumber, font1, 12.0F)
                        End With
                    End If

                    ' The free text typed on the dialog goes into the body field. It uses the same
                    ' 12-point font as every other text field in this form.
                    If form.GetField("keimeno") IsNot Nothing Then form.GetField("keimeno").SetValue(DocsEksousiodotisi_TextTextBox.Text, font1, 12.0F)

                    ' Close writes the filled document to literalpdfaddress and releases the
                    ' template reader. The Using block still closes the document if an exception
                    ' leaves the block early, so the output file is not held open.
                    pdfDoc.Close()
                    End Using


                    ' The open prompt appears only after the document has been closed and written.
                    ' Opening has its own Try, so a failure to launch the file is reported with a
                    ' different message than a failure to build it.
                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    ' This catches any failure in building: a missing template or font, an output
                    ' file that cannot be written, or a lookup error. The message includes the
                    ' exception text, and execution then goes on to the cursor reset.
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                ' This runs after both the success path and the Catch, so the cursor is restored
                ' either way.
                Me.Cursor = Cursors.Default
            ' Declaration form. Every personal field comes from ActiveUserInfo, and the only
            ' dialog inputs are the recipient text and the body text.
            Case "yd"
                ' An empty recipient only asks for confirmation. If the user continues, the "pros"
                ' field below is set to the empty text.
                If DocsYD_ForeasTextBox.Text = "" Then
                    If MsgBox("Δεν έχετε συμπληρώσει φορέα υποβολής της υπεύθυνης δήλωσης. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = vbNo Then
                        Exit Sub
                    End If
                End If


                If DocsYD_TextTextBox.Text = "" Then
                    MsgBox("Γράψτε το κείμενο που θέλετε να φαίνεται στο έντυπο " & Me.Text & ".", MsgBoxStyle.Critical, "Κενό κείμενο")
                    DocsYD_TextTextBox.Focus()
                    Exit Sub
                End If

                SaveFields()
                Me.Cursor = Cursors.WaitCursor

                Try
                    ' Same naming scheme as the authorisation form, with its own label, so the two
                    ' outputs differ by label as well as by date string.
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΥΠΕΥΘΥΝΗ ΔΗΛΩΣΗ [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\yd.pdf"), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    form.SetGenerateAppearance(True)

                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    If form.GetField("pros") IsNot Nothing Then form.GetField("pros").SetValue(DocsYD_ForeasTextBox.Text, font1, 12.0F)
                    If form.GetField("onoma") IsNot Nothing Then form.GetField("onoma").SetValue(ActiveUserInfo.Onoma, font1, 12.0F)
                    If form.GetField("eponimo") IsNot Nothing Then form.GetField("eponimo").SetValue(ActiveUserInfo.Eponimo, font1, 12.0F)

                    ' On this form each parent field holds the first name followed by the surname.
                    ' The AADE forms further down put the surname first.
                    If form.GetField("onomapatera") IsNot Nothing Then form.GetField("onomapatera").SetValue(ActiveUserInfo.OnomaPatera & " " & ActiveUserInfo.EponimoPatera, font1, 12.0F)
                    If form.GetField("onomamiteras") IsNot Nothing Then form.GetField("onomamiteras").SetValue(ActiveUserInfo.OnomaMiteras & " " & ActiveUserInfo.EponimoMiteras, font1, 12.0F)

                    ' DateSerial(1900, 1, 1) acts as the "no date stored" value. When the birth
                    ' date equals it, the field is left untouched instead of printing that date.
                    ' The comparison uses the full value, including any time part.
                    If ActiveUserInfo.HmerominiaGennisis <> DateSerial(1900, 1, 1) Then
                        If form.GetField("imerominiagennisis") IsNot Nothing Then form.GetField("imerominiagennisis").SetValue(SayDate(ActiveUserInfo.HmerominiaGennisis), font1, 12.0F)
                    End If
                    If form.GetField("toposgennisis") IsNot Nothing Then form.GetField("toposgennisis").SetValue(ActiveUserInfo.ToposGennisis, font1, 12.0F)

                    If form.GetField("adt") IsNot Nothing Then form.GetField("adt").SetValue(ActiveUserInfo.IDNumber, font1, 12.0F)
                    ' The "telephone" field gets MobilePhone, not HomeAddress_Telephone.
                    If form.GetField("telephone") IsNot Nothing Then form.GetField("telephone").SetValue(ActiveUserInfo.MobilePhone, font1, 12.0F)
                    If form.GetField("toposkatoikias") IsNot Nothing Then form.GetField("toposkatoikias").SetValue(ActiveUserInfo.HomeAddress_City, font1, 12.0F)
                    If form.GetField("toposkatoikiasodos") IsNot Nothing Then form.GetField("toposkatoikiasodos").SetValue(ActiveUserInfo.HomeAddress_Street, font1, 12.0F)
                    If form.GetField("toposkatoikiasarithmos") IsNot Nothing Then form.GetField("toposkatoikiasarithmos").SetValue(ActiveUserInfo.HomeAddress_Number, font1, 12.0F)
                    If form.GetField("toposkatoikiastk") IsNot Nothing Then form.GetField("toposkatoikiastk").SetValue(ActiveUserInfo.HomeAddress_TK, font1, 12.0F)

                    If form.GetField("afm") IsNot Nothing Then form.GetField("afm").SetValue(ActiveUserInfo.AFM, font1, 12.0F)
                    If form.GetField("email") IsNot Nothing Then form.GetField("email").SetValue(ActiveUserInfo.Email, font1, 12.0F)

                    If form.GetField("keimeno") IsNot Nothing Then form.GetField("keimeno").SetValue(DocsYD_TextTextBox.Text, font1, 12.0F)

                    ' ToShortDateString follows the current culture, so the printed order and
                    ' separators depend on the machine's regional settings.
                    If form.GetField("imerominia") IsNot Nothing Then form.GetField("imerominia").SetValue(Date.Now.ToShortDateString, font1, 12.0F)

                    pdfDoc.Close()
                    End Using

                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                Me.Cursor = Cursors.Default

            ' AADE authorisation form. It shares every dialog control with the
            ' "eksousiodotisi_aade_afm" case below, and only the template, output label and a few
            ' field names differ. Unlike the first two cases, it does not call SaveFields and does
            ' not require any body text.
            Case "eksousiodotisi_aade_kleidarithmos"
                If AADEEksousiodotisiDetailsGroupBox.Enabled Then
                    If DocsAADEEksousiodotisi_ActiveClientTextBox.Text = "" Then
                        If MsgBox("Δεν έχει επιλεγεί εξουσιοδοτούμενος. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = vbNo Then
                            Exit Sub
                        End If
                    End If
                End If

                Me.Cursor = Cursors.WaitCursor

                Try
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΑΑΔΕ ΚΛΕΙΔΑΡΙΘΜΟΣ [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\kleidarithmos.pdf"), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    form.SetGenerateAppearance(True)

                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    ' On this form names are written surname first, for the user and for both
                    ' parents.
                    If form.GetField("onomateponimo") IsNot Nothing Then form.GetField("onomateponimo").SetValue(ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma, font1, 12.0F)
                    If form.GetField("onomapatera") IsNot Nothing Then form.GetField("onomapatera").SetValue(ActiveUserInfo.EponimoPatera & " " & ActiveUserInfo.OnomaPatera, font1, 12.0F)
                    If form.GetField("onomamiteras") IsNot Nothing Then form.GetField("onomamiteras").SetValue(ActiveUserInfo.EponimoMiteras & " " & ActiveUserInfo.OnomaMiteras, font1, 12.0F)
                    If form.GetField("id") IsNot Nothing Then form.GetField("id").SetValue(ActiveUserInfo.IDNumber, font1, 12.0F)

                    ' .Date drops any time part before comparing with the 1900 placeholder. When a
                    ' real issue date exists, the field shows the short date, a hyphen and
                    ' IDIssueService, in a smaller 8-point size. Otherwise it shows the service
                    ' alone.
                    If ActiveUserInfo.IDIssueDate.Date <> DateSerial(1900, 1, 1) Then
                        If form.GetField("id_arxi") IsNot Nothing Then form.GetField("id_arxi").SetValue(ActiveUserInfo.IDIssueDate.ToShortDateString & "-" & ActiveUserInfo.IDIssueService, font1, 8.0F)
                    Else
                        If form.GetField("id_arxi") IsNot Nothing Then form.GetField("id_arxi").SetValue(ActiveUserInfo.IDIssueService, font1, 8.0F)
                    End If

                    If form.GetField("afm") IsNot Nothing Then form.GetField("afm").SetValue(ActiveUserInfo.AFM, font1, 12.0F)
                    If form.GetField("doy") IsNot Nothing Then form.GetField("doy").SetValue(ActiveUserInfo.DOY, font1, 12.0F)
                    If form.GetField("email") IsNot Nothing Then form.GetField("email").SetValue(ActiveUserInfo.Email, font1, 12.0F)
                    If form.GetField("mobilephone") IsNot Nothing Then form.GetField("mobilephone").SetValue(ActiveUserInfo.MobilePhone, font1, 12.0F)

                    ' The authorised person comes from the Tag, as in the first form. Every field
                    ' of this person uses the same fallback rule for the missing issue date as the
                    ' active user's fields.
                    If DocsAADEEksousiodotisi_ActiveClientTextBox.Tag <> "" Then
                        With UsersInfo(DocsAADEEksousiodotisi_ActiveClientTextBox.Tag)
                            If form.GetField("eksousiodotimenos_onomateponimo") IsNot Nothing Then form.GetField("eksousiodotimenos_onomateponimo").SetValue(.Eponimo & " " & .Onoma, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_onomapatera") IsNot Nothing Then form.GetField("eksousiodotimenos_onomapatera").SetValue(.EponimoPatera & " " & .OnomaPatera, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_onomamiteras") IsNot Nothing Then form.GetField("eksousiodotimenos_onomamiteras").SetValue(.EponimoMiteras & " " & .OnomaMiteras, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_id") IsNot Nothing Then form.GetField("eksousiodotimenos_id").SetValue(.IDNumber, font1, 12.0F)

                            If .IDIssueDate.Date <> DateSerial(1900, 1, 1) Then
                                If form.GetField("eksousiodotimenos_idarxi") IsNot Nothing Then form.GetField("eksousiodotimenos_idarxi").SetValue(.IDIssueDate.ToShortDateString & "-" & .IDIssueService, font1, 8.0F)
                            Else
                                If form.GetField("eksousiodotimenos_idarxi") IsNot Nothing Then form.GetField("eksousiodotimenos_idarxi").SetValue(.IDIssueService, font1, 8.0F)
                            End If

                            If form.GetField("eksousiodotimenos_afm") IsNot Nothing Then form.GetField("eksousiodotimenos_afm").SetValue(.AFM, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_doy") IsNot Nothing Then form.GetField("eksousiodotimenos_doy").SetValue(.DOY, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_email") IsNot Nothing Then form.GetField("eksousiodotimenos_email").SetValue(.Email, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_mobile") IsNot Nothing Then form.GetField("eksousiodotimenos_mobile").SetValue(.MobilePhone, font1, 12.0F)

                        End With
                    End If

                    ' Exactly one of the two buttons is set, depending on the checkbox. Passing
                    ' "yes" without a font only works if "yes" is the on-state name the template
                    ' defines for that button.
                    If DocsAADEEksousiodotisi_ForOtherCheckBox.Checked Then
                        If form.GetField("ekmerousbutton") IsNot Nothing Then form.GetField("ekmerousbutton").SetValue("yes")
                    Else
                        If form.GetField("minebutton") IsNot Nothing Then form.GetField("minebutton").SetValue("yes")
                    End If

                    ' This block depends only on the Tag, not on ForOtherCheckBox. A person chosen
                    ' earlier is therefore still printed even when the checkbox says the form is
                    ' for the user.
                    If DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Tag <> "" Then
                        With UsersInfo(DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Tag)
                            If form.GetField("ekmerous_onomateponimo") IsNot Nothing Then form.GetField("ekmerous_onomateponimo").SetValue(.Eponimo & " " & .Onoma, font1, 12.0F)
                            If form.GetField("ekmerous_onomapatera") IsNot Nothing Then form.GetField("ekmerous_onomapatera").SetValue(.EponimoPatera & " " & .OnomaPatera, font1, 12.0F)
                            If form.GetField("ekmerous_onomamiteras") IsNot Nothing Then form.GetField("ekmerous_onomamiteras").SetValue(.EponimoMiteras & " " & .OnomaMiteras, font1, 12.0F)
                            If form.GetField("ekmerous_id") IsNot Nothing Then form.GetField("ekmerous_id").SetValue(.IDNumber, font1, 12.0F)
                            If .IDIssueDate.Date <> DateSerial(1900, 1, 1) Then
                                ' Here the issue date is joined without ToShortDateString, so VB's
                                ' own Date-to-String conversion decides how it looks.
                                If form.GetField("ekmerous_idarxi") IsNot Nothing Then form.GetField("ekmerous_idarxi").SetValue(.IDIssueDate & "-" & .IDIssueService, font1, 8.0F)
                            Else
                                If form.GetField("ekmerous_idarxi") IsNot Nothing Then form.GetField("ekmerous_idarxi").SetValue(.IDIssueService, font1, 8.0F)
                            End If
                            If form.GetField("ekmerous_afm") IsNot Nothing Then form.GetField("ekmerous_afm").SetValue(.AFM, font1, 12.0F)
                            If form.GetField("ekmerous_doy") IsNot Nothing Then form.GetField("ekmerous_doy").SetValue(.DOY, font1, 12.0F)
                            If form.GetField("ekmerous_email") IsNot Nothing Then form.GetField("ekmerous_email").SetValue(.Email, font1, 12.0F)
                            If form.GetField("ekmerous_mobile") IsNot Nothing Then form.GetField("ekmerous_mobile").SetValue(.MobilePhone, font1, 12.0F)
                        End With
                    End If

                    ' As with the ownership buttons above, one of two buttons is always set, so
                    ' the form never leaves this choice blank.
                    If DocsAADEEksousiodotisi_KeyDeliverCheckBox.Checked Then
                        If form.GetField("kleidarithmosyes") IsNot Nothing Then form.GetField("kleidarithmosyes").SetValue("yes")
                    Else
                        If form.GetField("kleidarithmosno") IsNot Nothing Then form.GetField("kleidarithmosno").SetValue("yes")
                    End If

                    ' Today's date in the current culture's short format goes into this form's
                    ' "dateplace" field.
                    If form.GetField("dateplace") IsNot Nothing Then form.GetField("dateplace").SetValue(Date.Now.ToShortDateString, font1, 12.0F)

                    pdfDoc.Close()
                    End Using

                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                Me.Cursor = Cursors.Default

            ' Same dialog and checks as the previous case, but it loads afm.pdf and uses that
            ' template's field names.
            Case "eksousiodotisi_aade_afm"
                If AADEEksousiodotisiDetailsGroupBox.Enabled Then
                    If DocsAADEEksousiodotisi_ActiveClientTextBox.Text = "" Then
                        If MsgBox("Δεν έχει επιλεγεί εξουσιοδοτούμενος. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = vbNo Then
                            Exit Sub
                        End If
                    End If
                End If

                Me.Cursor = Cursors.WaitCursor

                Try
                    ' The label in the file name is the only thing that tells this output apart
                    ' from the previous case's when both are made on the same date string.
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΑΑΔΕ-ΑΦΜ [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\afm.pdf"), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    form.SetGenerateAppearance(True)

                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    ' The field name is used exactly as this template spells it. A name that does
                    ' not match the template would be skipped without any message by the guard.
                    If form.GetField("onomaterponimo") IsNot Nothing Then form.GetField("onomaterponimo").SetValue(ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma, font1, 12.0F)
                    If form.GetField("onomapatera") IsNot Nothing Then form.GetField("onomapatera").SetValue(ActiveUserInfo.EponimoPatera & " " & ActiveUserInfo.OnomaPatera, font1, 12.0F)
                    If form.GetField("onomamiteras") IsNot Nothing Then form.GetField("onomamiteras").SetValue(ActiveUserInfo.EponimoMiteras & " " & ActiveUserInfo.OnomaMiteras, font1, 12.0F)
                    If form.GetField("id") IsNot Nothing Then form.GetField("id").SetValue(ActiveUserInfo.IDNumber, font1, 12.0F)
                    ' Same rule as the previous form: a real issue date adds "date-service" in 8
                    ' points, and the 1900 placeholder leaves the service text alone.
                    If ActiveUserInfo.IDIssueDate.Date <> DateSerial(1900, 1, 1) Then
                        If form.GetField("idarxi") IsNot Nothing Then form.GetField("idarxi").SetValue(ActiveUserInfo.IDIssueDate.ToShortDateString & "-" & ActiveUserInfo.IDIssueService, font1, 8.0F)
                    Else
                        If form.GetField("idarxi") IsNot Nothing Then form.GetField("idarxi").SetValue(ActiveUserInfo.IDIssueService, font1, 8.0F)
                    End If

                    If form.GetField("doy") IsNot Nothing Then form.GetField("doy").SetValue(ActiveUserInfo.DOY, font1, 12.0F)


                    If form.GetField("email") IsNot Nothing Then form.GetField("email").SetValue(ActiveUserInfo.Email, font1, 12.0F)
                    If form.GetField("mobile") IsNot Nothing Then form.GetField("mobile").SetValue(ActiveUserInfo.MobilePhone, font1, 12.0F)

                    ' The authorised person block matches the previous case field for field,
                    ' including the issue-date fallback.
                    If DocsAADEEksousiodotisi_ActiveClientTextBox.Tag <> "" Then
                        With UsersInfo(DocsAADEEksousiodotisi_ActiveClientTextBox.Tag)
                            If form.GetField("eksousiodotimenos_onomateponimo") IsNot Nothing Then form.GetField("eksousiodotimenos_onomateponimo").SetValue(.Eponimo & " " & .Onoma, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_onomapatera") IsNot Nothing Then form.GetField("eksousiodotimenos_onomapatera").SetValue(.EponimoPatera & " " & .OnomaPatera, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_onomamiteras") IsNot Nothing Then form.GetField("eksousiodotimenos_onomamiteras").SetValue(.EponimoMiteras & " " & .OnomaMiteras, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_id") IsNot Nothing Then form.GetField("eksousiodotimenos_id").SetValue(.IDNumber, font1, 12.0F)
                            If .IDIssueDate.Date <> DateSerial(1900, 1, 1) Then
                                If form.GetField("eksousiodotimenos_idarxi") IsNot Nothing Then form.GetField("eksousiodotimenos_idarxi").SetValue(.IDIssueDate.ToShortDateString & "-" & .IDIssueService, font1, 8.0F)

                            Else
                                If form.GetField("eksousiodotimenos_idarxi") IsNot Nothing Then form.GetField("eksousiodotimenos_idarxi").SetValue(.IDIssueService, font1, 8.0F)
                            End If

                            If form.GetField("eksousiodotimenos_afm") IsNot Nothing Then form.GetField("eksousiodotimenos_afm").SetValue(.AFM, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_doy") IsNot Nothing Then form.GetField("eksousiodotimenos_doy").SetValue(.DOY, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_email") IsNot Nothing Then form.GetField("eksousiodotimenos_email").SetValue(.Email, font1, 12.0F)
                            If form.GetField("eksousiodotimenos_mobile") IsNot Nothing Then form.GetField("eksousiodotimenos_mobile").SetValue(.MobilePhone, font1, 12.0F)

                        End With
                    End If

                    ' The same pair of ownership buttons is set as in the previous form, so this
                    ' template must use the same on-state name.
                    If DocsAADEEksousiodotisi_ForOtherCheckBox.Checked Then
                        If form.GetField("ekmerousbutton") IsNot Nothing Then form.GetField("ekmerousbutton").SetValue("yes")
                    Else
                        If form.GetField("minebutton") IsNot Nothing Then form.GetField("minebutton").SetValue("yes")
                    End If

                    ' As before, this block runs whenever the other-person Tag is set, whatever
                    ' ForOtherCheckBox says. This template receives only the name, ID, issue and
                    ' contact fields for that person.
                    If DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Tag <> "" Then
                        With UsersInfo(DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Tag)
                            If form.GetField("ekmerous_onomateponimo") IsNot Nothing Then form.GetField("ekmerous_onomateponimo").SetValue(.Eponimo & " " & .Onoma, font1, 12.0F)
                            If form.GetField("ekmerous_onomapatera") IsNot Nothing Then form.GetField("ekmerous_onomapatera").SetValue(.EponimoPatera & " " & .OnomaPatera, font1, 12.0F)
                            If form.GetField("ekmerous_onomamiteras") IsNot Nothing Then form.GetField("ekmerous_onomamiteras").SetValue(.EponimoMiteras & " " & .OnomaMiteras, font1, 12.0F)
                            If form.GetField("ekmerous_id") IsNot Nothing Then form.GetField("ekmerous_id").SetValue(.IDNumber, font1, 12.0F)
                            If .IDIssueDate.Date <> DateSerial(1900, 1, 1) Then
                                If form.GetField("ekmerous_idarxi") IsNot Nothing Then form.GetField("ekmerous_idarxi").SetValue(.IDIssueDate & "-" & .IDIssueService, font1, 8.0F)
                            Else
                                If form.GetField("ekmerous_idarxi") IsNot Nothing Then form.GetField("ekmerous_idarxi").SetValue(.IDIssueService, font1, 8.0F)
                            End If


                            If form.GetField("ekmerous_email") IsNot Nothing Then form.GetField("ekmerous_email").SetValue(.Email, font1, 12.0F)
                            If form.GetField("ekmerous_mobile") IsNot Nothing Then form.GetField("ekmerous_mobile").SetValue(.MobilePhone, font1, 12.0F)
                        End With
                    End If

                    If DocsAADEEksousiodotisi_KeyDeliverCheckBox.Checked Then
                        If form.GetField("kleidarithmosyes") IsNot Nothing Then form.GetField("kleidarithmosyes").SetValue("yes")
                    Else
                        If form.GetField("kleidarithmosno") IsNot Nothing Then form.GetField("kleidarithmosno").SetValue("yes")
                    End If

                    ' This template calls the date field "placedate", not "dateplace", so the two
                    ' AADE forms cannot share that line.
                    If form.GetField("placedate") IsNot Nothing Then form.GetField("placedate").SetValue(Date.Now.ToShortDateString, font1, 12.0F)

                    pdfDoc.Close()
                    End Using

                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                Me.Cursor = Cursors.Default
            ' D210 form. Several checks on how the checkboxes combine must pass before any file is
            ' created. Each failure shows an error and leaves without a confirmation option.
            Case "aade_d210"
                ' Having the Forologikos option checked requires at least one related item. The
                ' address branch further down reads its address from the first related item, so
                ' this check keeps that lookup from running on an empty list.
                If DocsAADED210_ForologikosCheckBox.Checked And DocsAADED210_SxetizomenoiListView.Items.Count = 0 Then
                    MsgBox("Έχετε επιλέξει δήλωση κάτοικου εξωτερικού με ορισμό φορολογικού εκπροσώπου αλλά δεν έχετε επιλέξει σχετιζαόμενο ΑΦΜ.", vbCritical, "Λάθος επιλογές")
                    Exit Sub
                End If

                ' The Forologikos option also requires AddressCheckBox, because only the address
                ' block writes the related person's details into the form.
                If DocsAADED210_ForologikosCheckBox.Checked And DocsAADED210_AddressCheckBox.Checked = False Then
                    MsgBox("Έχετε επιλέξει δήλωση κάτοικου εξωτερικού με ορισμό φορολογικού εκπροσώπου. Η συμπλήρωση των στοιχείων επικοινωνίας είναι υποχρεωτική ώστε να συμπληρωθούν τα στοιχεία του φορολογικού εκπροσώπου. Παρακαλώ επιλέξτε το κατάλληλο πλαίσιο.", vbCritical, "Λάθος επιλογές")
                    Exit Sub
                End If

                ' The two Forologikos checkboxes exclude each other. Further down they set
                ' opposite buttons, and both could otherwise end up ticked.
                If DocsAADED210_ForologikosCheckBox.Checked And DocsAADED210_ForologikosNotCheckBox.Checked Then
                    MsgBox("Έχετε επιλέξει ορισμό φορολογικού εκπροσώπου και μη ορισμό του ταυτόχρονα. Παρακαλώ επιλέξτε μία τιμή.", vbCritical, "Λάθος επιλογές")
                    Exit Sub
                End If

                ' Each related row needs four cells: the item text plus three sub-items. The fill
                ' loop reads SubItems(3), so a row whose relation was never chosen is rejected
                ' here instead of failing during the build.
                If DocsAADED210_SxetizomenoiListView.Items.Count > 0 Then
                    For i As Integer = 0 To DocsAADED210_SxetizomenoiListView.Items.Count - 1
                        If DocsAADED210_SxetizomenoiListView.Items(i).SubItems.Count < 4 Then
                            MsgBox("Δεν έχετε επιλέξει είδος σχέσης στη λίστα σχετιζόμενων ΑΦΜ.", vbCritical, "Λάθος επιλογές")
                            Exit Sub
                        End If
                    Next
                End If

                Me.Cursor = Cursors.WaitCursor

                Try
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΕΝΤΥΠΟ Δ210 [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\d210.pdf"), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    form.SetGenerateAppearance(True)

                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    ' Inside this With, plain member names such as .DOY and .AFM refer to
                    ' ActiveUserInfo. Only the variable tempsxet refers to another person.
                    With ActiveUserInfo
                        If form.GetField("prosdoy") IsNot Nothing Then form.GetField("prosdoy").SetValue(.DOY, font1, 12.0F)
                        ' The current date is split into day, month and year fields. "dd" and "MM"
                        ' always give two digits, so day 5 prints as "05", and "yyyy" gives four
                        ' digits.
                        If form.GetField("imerominia_imera") IsNot Nothing Then form.GetField("imerominia_imera").SetValue(Date.Now.ToString("dd"), font1, 12.0F)
                        If form.GetField("imerominia_minas") IsNot Nothing Then form.GetField("imerominia_minas").SetValue(Date.Now.ToString("MM"), font1, 12.0F)
                        If form.GetField("imerominia_etos") IsNot Nothing Then form.GetField("imerominia_etos").SetValue(Date.Now.ToString("yyyy"), font1, 12.0F)
                        If form.GetField("afm") IsNot Nothing Then form.GetField("afm").SetValue(.AFM, font1, 12.0F)
                        If form.GetField("eponimo") IsNot Nothing Then form.GetField("eponimo").SetValue(.Eponimo, font1, 12.0F)
                        If form.GetField("onoma") IsNot Nothing Then form.GetField("onoma").SetValue(.Onoma, font1, 12.0F)
                        If form.GetField("onomapatera") IsNot Nothing Then form.GetField("onomapatera").SetValue(.OnomaPatera, font1, 12.0F)
                        ' Parents' surnames, mother's name, birth and death details are written
                        ' only when AllInfoCheckBox is checked. Otherwise the template keeps those
                        ' fields as they were.
                        If DocsAADED210_AllInfoCheckBox.Checked Then
                            If form.GetField("eponimopatera") IsNot Nothing Then form.GetField("eponimopatera").SetValue(.EponimoPatera, font1, 12.0F)
                            If form.GetField("eponimomiteras") IsNot Nothing Then form.GetField("eponimomiteras").SetValue(.EponimoMiteras, font1, 12.0F)
                            If form.GetField("onomamiteras") IsNot Nothing Then form.GetField("onomamiteras").SetValue(.OnomaMiteras, font1, 12.0F)
                            ' GetDatePartStringFromDate is given the same format strings as
                            ' ToString above. Each part of a date goes into its own field, as with
                            ' today's date.
                            If form.GetField("imerominiagennisis_imera") IsNot Nothing Then form.GetField("imerominiagennisis_imera").SetValue(GetDatePartStringFromDate(.HmerominiaGennisis, "dd"), font1, 12.0F)
                            If form.GetField("imerominiagennisis_minas") IsNot Nothing Then form.GetField("imerominiagennisis_minas").SetValue(GetDatePartStringFromDate(.HmerominiaGennisis, "MM"), font1, 12.0F)
                            If form.GetField("imerominiagennisis_etos") IsNot Nothing Then form.GetField("imerominiagennisis_etos").SetValue(GetDatePartStringFromDate(.HmerominiaGennisis, "yyyy"), font1, 12.0F)
                            If form.GetField("toposgennisis_ellada") IsNot Nothing Then form.GetField("toposgennisis_ellada").SetValue(.ToposGennisis, font1, 12.0F)
                            If form.GetField("imerominiathanatou_imera") IsNot Nothing Then form.GetField("imerominiathanatou_imera").SetValue(GetDatePartStringFromDate(.HmerominiaThanatou, "dd"), font1, 12.0F)
                            If form.GetField("imerominiathanatou_minas") IsNot Nothing Then form.GetField("imerominiathanatou_minas").SetValue(GetDatePartStringFromDate(.HmerominiaThanatou, "MM"), font1, 12.0F)
                            If form.GetField("imerominiathanatou_etos") IsNot Nothing Then form.GetField("imerominiathanatou_etos").SetValue(GetDatePartStringFromDate(.HmerominiaThanatou, "yyyy"), font1, 12.0F)
                        End If
                        ' The ID and residence-permit block is optional. The permit type comes
                        ' from the combo box text on the dialog, while the permit number and dates
                        ' come from the user's stored record.
                        If DocsAADED210_IDCheckBox.Checked Then
                            If form.GetField("id_type") IsNot Nothing Then form.GetField("id_type").SetValue(GetUserInfoListOfStrings_IDType_StringByID(.IDType), font1, 12.0F)
                            If form.GetField("id_noumero") IsNot Nothing Then form.GetField("id_noumero").SetValue(.IDNumber, font1, 12.0F)
                            If form.GetField("id_imerominiaekdosis_imera") IsNot Nothing Then form.GetField("id_imerominiaekdosis_imera").SetValue(GetDatePartStringFromDate(.IDIssueDate, "dd"), font1, 12.0F)
                            If form.GetField("id_imerominiaekdosis_minas") IsNot Nothing Then form.GetField("id_imerominiaekdosis_minas").SetValue(GetDatePartStringFromDate(.IDIssueDate, "MM"), font1, 12.0F)
                            If form.GetField("id_imerominiaekdosis_etos") IsNot Nothing Then form.GetField("id_imerominiaekdosis_etos").SetValue(GetDatePartStringFromDate(.IDIssueDate, "yyyy"), font1, 12.0F)
                            If form.GetField("id_arxi") IsNot Nothing Then form.GetField("id_arxi").SetValue(.IDIssueService, font1, 12.0F)
                            If form.GetField("permit_type") IsNot Nothing Then form.GetField("permit_type").SetValue(DocsAADED210_ResidencePermitTypeComboBox.Text, font1, 12.0F)
                            If form.GetField("permit_noumero") IsNot Nothing Then form.GetField("permit_noumero").SetValue(.ResidencePermit_Number, font1, 12.0F)
                            If form.GetField("permit_imerominiaekdosis_imera") IsNot Nothing Then form.GetField("permit_imerominiaekdosis_imera").SetValue(GetDatePartStringFromDate(.ResidencePermit_IssueDate, "dd"), font1, 12.0F)
                            If form.GetField("permit_imerominiaekdosis_minas") IsNot Nothing Then form.GetField("permit_imerominiaekdosis_minas").SetValue(GetDatePartStringFromDate(.ResidencePermit_IssueDate, "MM"), font1, 12.0F)
                            If form.GetField("permit_imerominiaekdosis_etos") IsNot Nothing Then form.GetField("permit_imerominiaekdosis_etos").SetValue(GetDatePartStringFromDate(.ResidencePermit_IssueDate, "yyyy"), font1, 12.0F)
                            If form.GetField("permit_imerominiakiksis_imera") IsNot Nothing Then form.GetField("permit_imerominiakiksis_imera").SetValue(GetDatePartStringFromDate(.ResidencePermit_ExpirationDate, "dd"), font1, 12.0F)
                            If form.GetField("permit_imerominiakiksis_minas") IsNot Nothing Then form.GetField("permit_imerominiakiksis_minas").SetValue(GetDatePartStringFromDate(.ResidencePermit_ExpirationDate, "MM"), font1, 12.0F)
                            If form.GetField("permit_imerominiakiksis_etos") IsNot Nothing Then form.GetField("permit_imerominiakiksis_etos").SetValue(GetDatePartStringFromDate(.ResidencePermit_ExpirationDate, "yyyy"), font1, 12.0F)


                        End If
                        ' tempsxet is the UsersInfo entry whose key is the first related row's
                        ' Text. Later rows only appear in the related table, never in the address.
                        Dim tempsxet As DataUsers
                        If DocsAADED210_SxetizomenoiListView.Items.Count > 0 Then tempsxet = UsersInfo(DocsAADED210_SxetizomenoiListView.Items(0).Text)
                        ' The address block runs only when AddressCheckBox is checked. It always
                        ' writes the foreign country, AFM, city and email, then fills the domestic
                        ' address from either the user or the first related person.
                        If DocsAADED210_AddressCheckBox.Checked Then
                            If form.GetField("xwrakatoikias_eksoteriko") IsNot Nothing Then form.GetField("xwrakatoikias_eksoteriko").SetValue(.Foreigner_Country, font1, 12.0F)
                            If form.GetField("eksoteriko_afm") IsNot Nothing Then form.GetField("eksoteriko_afm").SetValue(.Foreigner_AFM, font1, 12.0F)
                            If form.GetField("eksoteriko_dieuthinsi") IsNot Nothing Then form.GetField("eksoteriko_dieuthinsi").SetValue(.Foreigner_City, font1, 12.0F)
                            If form.GetField("email") IsNot Nothing Then form.GetField("email").SetValue(.Email, font1, 12.0F)

                            ' Without the Forologikos option, the user's own home address fills
                            ' the address fields, and the choice field gets option "1".
                            If DocsAADED210_ForologikosCheckBox.Checked = False Then 'not forologikos, di ergastis
                                'xwres kai dieuthinsi katoikias sthn Ellada
                                If form.GetField("eksoteriko_tilefono") IsNot Nothing Then form.GetField("eksoteriko_tilefono").SetValue(.HomeAddress_Telephone, font1, 12.0F)
                                If form.GetField("xwrakatoikias_select") IsNot Nothing Then form.GetField("xwrakatoikias_select").SetValue("1") 'ellada

                                If form.GetField("dieuthinsi_odos") IsNot Nothing Then form.GetField("dieuthinsi_odos").SetValue(.HomeAddress_Street, font1, 12.0F)
                                If form.GetField("dieuthinsi_arithmos") IsNot Nothing Then form.GetField("dieuthinsi_arithmos").SetValue(.HomeAddress_Number, font1, 12.0F)
                                If form.GetField("dieuthinsi_tk") IsNot Nothing Then form.GetField("dieuthinsi_tk").SetValue(.HomeAddress_TK, font1, 12.0F)
                                If form.GetField("dieuthinsi_dimos") IsNot Nothing Then form.GetField("dieuthinsi_dimos").SetValue(.HomeAddress_Area, font1, 12.0F)
                                If form.GetField("dieuthinsi_nomos") IsNot Nothing Then form.GetField("dieuthinsi_nomos").SetValue(.HomeAddress_City, font1, 12.0F)
                                If form.GetField("dieuthinsi_telephone") IsNot Nothing Then form.GetField("dieuthinsi_telephone").SetValue(.HomeAddress_Telephone, font1, 12.0F)
                                If form.GetField("dieuthinsi_email") IsNot Nothing Then form.GetField("dieuthinsi_email").SetValue(.Email, font1, 12.0F)
                                If form.GetField("xwrakatoikias_elladabutton") IsNot Nothing Then form.GetField("xwrakatoikias_elladabutton").SetValue("yes")
                            Else 'forologikos, di ergastis
                                If form.GetField("xwrakatoikias_select") IsNot Nothing Then form.GetField("xwrakatoikias_select").SetValue("2") 'eksoteriko

                                If form.GetField("dieuthinsi_odos") IsNot Nothing Then form.GetField("dieuthinsi_odos").SetValue(tempsxet.HomeAddress_Street, font1, 12.0F)
                                If form.GetField("dieuthinsi_arithmos") IsNot Nothing Then form.GetField("dieuthinsi_arithmos").SetValue(tempsxet.HomeAddress_Number, font1, 12.0F)
                                If form.GetField("dieuthinsi_tk") IsNot Nothing Then form.GetField("dieuthinsi_tk").SetValue(tempsxet.HomeAddress_TK, font1, 12.0F)
                                If form.GetField("dieuthinsi_dimos") IsNot Nothing Then form.GetField("dieuthinsi_dimos").SetValue(tempsxet.HomeAddress_Area, font1, 12.0F)
                                If form.GetField("dieuthinsi_nomos") IsNot Nothing Then form.GetField("dieuthinsi_nomos").SetValue(tempsxet.HomeAddress_City, font1, 12.0F)
                                If form.GetField("dieuthinsi_telephone") IsNot Nothing Then form.GetField("dieuthinsi_telephone").SetValue(tempsxet.HomeAddress_Telephone, font1, 12.0F)
                                If form.GetField("dieuthinsi_email") IsNot Nothing Then form.GetField("dieuthinsi_email").SetValue(tempsxet.Email, font1, 12.0F)
                                If form.GetField("xwrakatoikias_eksoterikobutton") IsNot Nothing Then form.GetField("xwrakatoikias_eksoterikobutton").SetValue("yes")
                            End If
                        End If
                        ' The buttons are named the opposite way round from the checkboxes:
                        ' NotCheckBox sets the "yes" button and ForologikosCheckBox sets the "no"
                        ' button. If neither box is checked, neither button is set.
                        If DocsAADED210_ForologikosNotCheckBox.Checked Then
                            If form.GetField("not_forologikos_yes_button") IsNot Nothing Then form.GetField("not_forologikos_yes_button").SetValue("yes")
                        End If
                        If DocsAADED210_ForologikosCheckBox.Checked Then
                            If form.GetField("not_forologikos_no_button") IsNot Nothing Then form.GetField("not_forologikos_no_button").SetValue("yes")
                        End If
                        ' Exactly one of the two notification buttons is always set, and the
                        ' "both" button is used whenever the checkbox is clear.
                        If DocsAADED210_ForologikosOnlyDocumentsCheckBox.Checked Then
                            If form.GetField("koinopoiisi_only_button") IsNot Nothing Then form.GetField("koinopoiisi_only_button").SetValue("yes")
                        Else
                            If form.GetField("koinopoiisi_both_button") IsNot Nothing Then form.GetField("koinopoiisi_both_button").SetValue("yes")
                        End If
                        ' The family status text comes from
                        ' GetUserInfoListOfStrings_FamilyStatus_StringByID applied to the stored
                        ' ID. The taxpayer status is taken straight from the combo box text.
                        If DocsAADED210_FamilyStatusCheckBox.Checked Then
                            If form.GetField("familystatus") IsNot Nothing Then form.GetField("familystatus").SetValue(GetUserInfoListOfStrings_FamilyStatus_StringByID(.FamilyStatus), font1, 12.0F)
                            If form.GetField("katastasi_forologoumenou") IsNot Nothing Then form.GetField("katastasi_forologoumenou").SetValue(DocsAADED210_KatastasiForologoumenouComboBox.Text, font1, 12.0F)
                            If form.GetField("ypikootita") IsNot Nothing Then form.GetField("ypikootita").SetValue(.Nationality, font1, 12.0F)

                        End If

                        ' Each related row j (counting from 1) goes into fields whose names end in
                        ' j, read from item j-1. For example, three rows fill sxetizomenos_afm1 to
                        ' sxetizomenos_afm3. Rows beyond the numbered fields the template has are
                        ' skipped by the GetField guard.
                        With DocsAADED210_SxetizomenoiListView

                            If .Items.Count > 0 Then
                                For j As Integer = 1 To .Items.Count
                                    If form.GetField("sxetizomenos_afm" & j.ToString.Trim) IsNot Nothing Then form.GetField("sxetizomenos_afm" & j.ToString.Trim).SetValue(.Items(j - 1).SubItems(1).Text, font1, 12.0F)
                                    If form.GetField("sxetizomenos_onomateponimo" & j.ToString.Trim) IsNot Nothing Then form.GetField("sxetizomenos_onomateponimo" & j.ToString.Trim).SetValue(.Items(j - 1).SubItems(2).Text, font1, 12.0F)
                                    If form.GetField("sxetizomenos_sxesi" & j.ToString.Trim) IsNot Nothing Then form.GetField("sxetizomenos_sxesi" & j.ToString.Trim).SetValue(.Items(j - 1).SubItems(3).Text, font1, 12.0F)

                                Next
                            End If
                        End With
                    End With
                    pdfDoc.Close()
                    End Using

                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                Me.Cursor = Cursors.Default
            ' Application form with two templates. The combo box index chooses which template file
            ' to load.
            Case "thesi"
                ' An index of -1 means nothing is selected. Stopping here keeps the template name
                ' below from being left empty.
                If DocsThesiDocTypeComboBox.SelectedIndex = -1 Then
                    MsgBox("Δεν έχετε επιλέξει είδος αίτησης.", vbCritical, "Λάθος επιλογές")
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor

                Try
                    Dim thesi_template As String = ""
                    ' Index 0 and index 1 each map to their own file name. Any other index would
                    ' keep thesi_template empty, so the reader would be given only the templates
                    ' folder path.
                    Select Case DocsThesiDocTypeComboBox.SelectedIndex
                        Case 0
                            thesi_template = "thesi_arxiki.pdf"
                        Case 1
                            thesi_template = "thesi_ananeosi.pdf"
                    End Select
                    ' Both templates produce the same output label, so the file name does not show
                    ' which of the two was used.
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΑΙΤΗΣΗ THESI [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\" & thesi_template), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    form.SetGenerateAppearance(True)

                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    With ActiveUserInfo
                        ' IsNothing(...) = False is the same existence check as IsNot Nothing in
                        ' the other branches.
                        If IsNothing(form.GetField("eponimo")) = False Then form.GetField("eponimo").SetValue(.Eponimo, font1, 12.0F)
                        If IsNothing(form.GetField("onoma")) = False Then form.GetField("onoma").SetValue(.Onoma, font1, 12.0F)
                        If IsNothing(form.GetField("patronimo")) = False Then form.GetField("patronimo").SetValue(.EponimoPatera & " " & .OnomaPatera, font1, 12.0F)
                        If IsNothing(form.GetField("mitronimo")) = False Then form.GetField("mitronimo").SetValue(.EponimoMiteras & " " & .OnomaMiteras, font1, 12.0F)
                        If IsNothing(form.GetField("odos")) = False Then form.GetField("odos").SetValue(.HomeAddress_Street, font1, 12.0F)
                        If IsNothing(form.GetField("arithmos")) = False Then form.GetField("arithmos").SetValue(.HomeAddress_Number, font1, 12.0F)
                        If IsNothing(form.GetField("tk")) = False Then form.GetField("tk").SetValue(.HomeAddress_TK, font1, 12.0F)
                        ' The two phone fields use 8 points, while the other fields here use 12.
                        If IsNothing(form.GetField("stathero")) = False Then form.GetField("stathero").SetValue(.HomeAddress_Telephone, font1, 8.0F)
                        If IsNothing(form.GetField("kinito")) = False Then form.GetField("kinito").SetValue(.MobilePhone, font1, 8.0F)
                        If IsNothing(form.GetField("email")) = False Then form.GetField("email").SetValue(.Email, font1, 12.0F)
                        ' Card number, zone and plate number come straight from the dialog
                        ' controls and are not stored on the user.
                        If IsNothing(form.GetField("karta")) = False Then form.GetField("karta").SetValue(DocsThesiCardNumberTextBox.Text, font1, 12.0F)
                        If IsNothing(form.GetField("zoni")) = False Then form.GetField("zoni").SetValue(DocsThesiZwniComboBox.Text, font1, 12.0F)
                        If IsNothing(form.GetField("arithmos_kykloforias")) = False Then form.GetField("arithmos_kykloforias").SetValue(DocsThesiPlateNumberTextBox.Text, font1, 12.0F)
                    End With

                    pdfDoc.Close()
                    End Using

                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                Me.Cursor = Cursors.Default
            ' A110 form. It has no checks before the cursor changes, so empty selections just
            ' leave the matching fields unset.
            Case "aade_a110"


                Me.Cursor = Cursors.WaitCursor

                Try
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΕΝΤΥΠΟ Α110 [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\a110.pdf"), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    form.SetGenerateAppearance(True)

                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    With ActiveUserInfo
                        ' Role index 0, 1 and 2 becomes choice value "1", "2" and "3". With no
                        ' selection (-1), no Case matches and idiotita_select keeps the template's
                        ' value.
                        Select Case DocsAADEA110_RoleComboBox.SelectedIndex
                            Case 0 'exw pliron entasso
                                ' ?. calls SetValue only when GetField returns a field. This has
                                ' the same effect as the If-IsNot-Nothing guards used elsewhere.
                                form.GetField("idiotita_select")?.SetValue("1")
                            Case 1 'aitwn eisagwgi
                                form.GetField("idiotita_select")?.SetValue("2")
                            Case 2 'e.p.
                                form.GetField("idiotita_select")?.SetValue("3")
                        End Select

                        If form.GetField("doy") IsNot Nothing Then form.GetField("doy").SetValue(.DOY, font1, 12.0F)
                        If form.GetField("imerominia_mera") IsNot Nothing Then form.GetField("imerominia_mera").SetValue(Date.Now.ToString("dd"), font1, 12.0F)
                        If form.GetField("imerominia_minas") IsNot Nothing Then form.GetField("imerominia_minas").SetValue(Date.Now.ToString("MM"), font1, 12.0F)
                        If form.GetField("imerominia_etos") IsNot Nothing Then form.GetField("imerominia_etos").SetValue(Date.Now.ToString("yyyy"), font1, 12.0F)
                        If form.GetField("afm") IsNot Nothing Then form.GetField("afm").SetValue(.AFM, font1, 12.0F)
                        If form.GetField("eponimo") IsNot Nothing Then form.GetField("eponimo").SetValue(.Eponimo, font1, 12.0F)
                        If form.GetField("onoma") IsNot Nothing Then form.GetField("onoma").SetValue(.Onoma, font1, 12.0F)
                        If form.GetField("patronimo") IsNot Nothing Then form.GetField("patronimo").SetValue(.OnomaPatera, font1, 12.0F)

                        ' The representative is optional and is looked up by the key in the text
                        ' box Tag. Only AFM and a surname-first name are written for them.
                        If DocsAADEA110_RepresentantiveTextBox.Tag <> "" Then
                            With UsersInfo(DocsAADEA110_RepresentantiveTextBox.Tag)
                                If form.GetField("afm_ekprosopoy") IsNot Nothing Then form.GetField("afm_ekprosopoy").SetValue(.AFM, font1, 12.0F)
                                If form.GetField("onomateponimo_ekprosopoy") IsNot Nothing Then form.GetField("onomateponimo_ekprosopoy").SetValue(.Eponimo & " " & .Onoma, font1, 12.0F)
                            End With
                        End If

                        ' Reason index 0 to 3 becomes choice value "1" to "4". Only index 3 also
                        ' copies the free-text reason into epilogi_allo_text.
                        Select Case DocsAADEA110_ReasonComboBox.SelectedIndex
                            Case 0 'allagi dieuthinsis
                                form.GetField("epilogi_select")?.SetValue("1")
                            Case 1 'kleisimo Η/Ε
                                form.GetField("epilogi_select")?.SetValue("2")
                            Case 2 'pauseis
                                form.GetField("epilogi_select")?.SetValue("3")
                            Case 3 'allo
                                form.GetField("epilogi_select")?.SetValue("4")
                                form.GetField("epilogi_allo_text")?.SetValue(DocsAADEA110_ReasonOtherTextBox.Text, font1, 12.0F)
                        End Select

                        ' Any explanation text typed on the dialog goes into epeksigiseis, even an
                        ' empty one.
                        If form.GetField("epeksigiseis") IsNot Nothing Then form.GetField("epeksigiseis").SetValue(DocsAADEA110_ExplainTextBox.Text, font1, 12.0F)
                    End With

                    pdfDoc.Close()
                    End Using

                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                Me.Cursor = Cursors.Default
            ' A010 form. It has no checks, and its only dialog inputs are the request and
            ' attachments text.
            Case "aade_a010"
                Me.Cursor = Cursors.WaitCursor

                Try
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΕΝΤΥΠΟ Α010 [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\a010.pdf"), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    form.SetGenerateAppearance(True)

                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    With ActiveUserInfo

                        If form.GetField("doy") IsNot Nothing Then form.GetField("doy").SetValue(.DOY, font1, 12.0F)
                        If form.GetField("imerominia_mera") IsNot Nothing Then form.GetField("imerominia_mera").SetValue(Date.Now.ToString("dd"), font1, 12.0F)
                        If form.GetField("imerominia_minas") IsNot Nothing Then form.GetField("imerominia_minas").SetValue(Date.Now.ToString("MM"), font1, 12.0F)
                        If form.GetField("imerominia_etos") IsNot Nothing Then form.GetField("imerominia_etos").SetValue(Date.Now.ToString("yyyy"), font1, 12.0F)
                        If form.GetField("afm") IsNot Nothing Then form.GetField("afm").SetValue(.AFM, font1, 12.0F)
                        ' Surname and first name share one field here, joined by a space.
                        If form.GetField("onomatepwnymo") IsNot Nothing Then form.GetField("onomatepwnymo").SetValue(.Eponimo & " " & .Onoma, font1, 12.0F)

                        If form.GetField("email") IsNot Nothing Then form.GetField("email").SetValue(.Email, font1, 12.0F)
                        ' The "tilefono" field gets MobilePhone, as in the declaration form.
                        If form.GetField("tilefono") IsNot Nothing Then form.GetField("tilefono").SetValue(.MobilePhone, font1, 12.0F)


                        If form.GetField("aitima") IsNot Nothing Then form.GetField("aitima").SetValue(DocsAADEA010_RequestTextBox.Text, font1, 12.0F)
                        If form.GetField("synimena") IsNot Nothing Then form.GetField("synimena").SetValue(DocsAADEA010_AttachmentsTextBox.Text, font1, 12.0F)

                    End With

                    pdfDoc.Close()
                    End Using

                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                Me.Cursor = Cursors.Default
            ' D211 form. The representatives list and the activity-code list must pass their
            ' checks before anything is built.
            Case "aade_d211"
                ' Every representative row needs four cells, because the fill loop reads
                ' SubItems(1) to SubItems(3). Rows without a chosen relation are rejected here.
                If DocsAADED211_EkproswpoiListView.Items.Count > 0 Then
                    For i As Integer = 0 To DocsAADED211_EkproswpoiListView.Items.Count - 1
                        If DocsAADED211_EkproswpoiListView.Items(i).SubItems.Count < 4 Then
                            MsgBox("Δεν έχετε επιλέξει είδος σχέσης στη λίστα εκπροσώπων.", vbCritical, "Λάθος επιλογές")
                            Exit Sub
                        End If
                    Next
                End If

                ' If activity codes are listed, exactly one must be checked, and that one becomes
                ' the main code. An empty list passes with no main code at all.
                If DocsAADED211_KADListView.Items.Count > 0 Then
                    If DocsAADED211_KADListView.CheckedItems.Count = 0 Then
                        MsgBox("Δεν έχετε επιλέξει κύριο ΚΑΔ.", vbCritical, "Λάθος επιλογές")
                        Exit Sub
                    ElseIf DocsAADED211_KADListView.CheckedItems.Count > 1 Then
                        MsgBox("Έχετε επιλέξει πάνω από έναν κύριο ΚΑΔ.", vbCritical, "Λάθος επιλογές")
                        Exit Sub
                    End If
                End If

                Me.Cursor = Cursors.WaitCursor

                Try
                    Dim literalpdfaddress As String = RealDirectoryPath() & "docs\" & GetDateForFilename(DateTime.Now) & "-ΕΝΤΥΠΟ Δ211 [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "].pdf"

                    'Create PdfDocument.
                    Using pdfDoc As New PdfDocument(New PdfReader(RealDirectoryPath() & "templates\d211.pdf"), New PdfWriter(literalpdfaddress))

                    'Initialize PDF document
                    Dim pdf As PdfDocument = pdfDoc

                    ' Get form
                    Dim form As PdfAcroForm = PdfFormCreator.GetAcroForm(pdf, True)

                    form.SetGenerateAppearance(True)

                    Dim font1 As PdfFont = PdfFontFactory.CreateFont(RealDirectoryPath() & "arial.ttf", PdfEncodings.IDENTITY_H)

                    With ActiveUserInfo

                        ' The declaration date comes from the dialog's date picker, not from the
                        ' current date, split into two-digit day and month and a four-digit year.
                        If form.GetField("date_dd") IsNot Nothing Then form.GetField("date_dd").SetValue(DocsAADED211_DilwsiDateTimePicker.Value.ToString("dd"), font1, 12.0F)
                        If form.GetField("date_mm") IsNot Nothing Then form.GetField("date_mm").SetValue(DocsAADED211_DilwsiDateTimePicker.Value.ToString("MM"), font1, 12.0F)
                        If form.GetField("date_yyyy") IsNot Nothing Then form.GetField("date_yyyy").SetValue(DocsAADED211_DilwsiDateTimePicker.Value.ToString("yyyy"), font1, 12.0F)

                        If form.GetField("afm") IsNot Nothing Then form.GetField("afm").SetValue(.AFM, font1, 12.0F)
                        ' For a natural person the name is split into surname, first name and
                        ' father's name. Otherwise the stored Eponimo alone goes into the eponimia
                        ' field.
                        If DocsAADED211_IsFysikoProswpoCheckBox.Checked Then
                            If form.GetField("eponimo") IsNot Nothing Then form.GetField("eponimo").SetValue(.Eponimo, font1, 12.0F)
                            If form.GetField("onoma") IsNot Nothing Then form.GetField("onoma").SetValue(.Onoma, font1, 12.0F)
                            If form.GetField("patronimo") IsNot Nothing Then form.GetField("patronimo").SetValue(.OnomaPatera, font1, 12.0F)
                        Else
                            If form.GetField("eponimia") IsNot Nothing Then form.GetField("eponimia").SetValue(.Eponimo, font1, 12.0F)
                        End If

                        If form.GetField("doy") IsNot Nothing Then form.GetField("doy").SetValue(.DOY, font1, 12.0F)
                        ' Trade title, GEMI number and the work address come from the Work*
                        ' members of the user record, not from the home address.
                        If form.GetField("diakritikos_titlos") IsNot Nothing Then form.GetField("diakritikos_titlos").SetValue(.WorkAddress_Title, font1, 12.0F)
                        If form.GetField("gemi_number") IsNot Nothing Then form.GetField("gemi_number").SetValue(.WorkGEMI_Number, font1, 12.0F)
                        If form.GetField("morfi_mi_fysikou") IsNot Nothing Then form.GetField("morfi_mi_fysikou").SetValue(DocsAADED211_MorfiMiFysikouComboBox.Text, font1, 12.0F)
                        If form.GetField("proeleysi_enarxis") IsNot Nothing Then form.GetField("proeleysi_enarxis").SetValue(DocsAADED211_ProeleusiEnarxisComboBox.Text, font1, 12.0F)
                        If form.GetField("aitia_metavolis") IsNot Nothing Then form.GetField("aitia_metavolis").SetValue(DocsAADED211_AitiaMetavolisComboBox.Text, font1, 12.0F)
                        If form.GetField("katastasi_epixeirisis") IsNot Nothing Then form.GetField("katastasi_epixeirisis").SetValue(DocsAADED211_KatastasiEpixeirisisComboBox.Text, font1, 12.0F)
                        ' Contact details are optional. The phone field here uses
                        ' WorkAddress_Telephone, while mobile uses MobilePhone.
                        If DocsAADED211_FillEpikoinwniaCheckBox.Checked Then
                            If form.GetField("tilefono") IsNot Nothing Then form.GetField("tilefono").SetValue(.WorkAddress_Telephone, font1, 12.0F)
                            If form.GetField("mobile") IsNot Nothing Then form.GetField("mobile").SetValue(.MobilePhone, font1, 12.0F)
                            If form.GetField("email") IsNot Nothing Then form.GetField("email").SetValue(.Email, font1, 12.0F)

                        End If
                        ' The seat address block is optional. It writes the work street, number,
                        ' TK, area, city and DOY.
                        If DocsAADED211_FillEdraCheckBox.Checked Then
                            If form.GetField("work_odos") IsNot Nothing Then form.GetField("work_odos").SetValue(.WorkAddress_Street, font1, 12.0F)
                            If form.GetField("work_arithmos") IsNot Nothing Then form.GetField("work_arithmos").SetValue(.WorkAddress_Number, font1, 12.0F)
                            If form.GetField("work_tk") IsNot Nothing Then form.GetField("work_tk").SetValue(.WorkAddress_TK, font1, 12.0F)
                            If form.GetField("work_dimos") IsNot Nothing Then form.GetField("work_dimos").SetValue(.WorkAddress_Area, font1, 12.0F)
                            If form.GetField("work_nomos") IsNot Nothing Then form.GetField("work_nomos").SetValue(.WorkAddress_City, font1, 12.0F)
                            If form.GetField("work_doy") IsNot Nothing Then form.GetField("work_doy").SetValue(.WorkAddress_DOY, font1, 12.0F)

                        End If

                        ' The checked item goes to kad_kyrios, and each unchecked item goes to the
                        ' next kad_deyter field in list order. For example, with five items and
                        ' item 2 checked, items 0, 1, 3 and 4 become kad_deyter1 to kad_deyter4.
                        ' Each value is the FormatKAD result of the item text, " - ", then the
                        ' first sub-item.
                        With DocsAADED211_KADListView

                            If .Items.Count > 0 Then
                                ' j counts only the secondary codes, so the numbering stays
                                ' continuous when the main code falls in the middle of the list.
                                Dim j As Byte = 1
                                For i As Integer = 0 To .Items.Count - 1
                                    ' Only the first 13 items are looked at. That gives one main
                                    ' code plus at most 12 secondary codes, and if the checked
                                    ' item lies past index 12 no main code is written.
                                    If i < 13 Then
                                        If .Items(i).Checked Then
                                            If form.GetField("kad_kyrios") IsNot Nothing Then form.GetField("kad_kyrios").SetValue(FormatKAD(.Items(i).Text) & " - " & .Items(i).SubItems(1).Text, font1, 12.0F)
                                        Else
                                            If form.GetField("kad_deyter" & j.ToString.Trim) IsNot Nothing Then form.GetField("kad_deyter" & j.ToString.Trim).SetValue(FormatKAD(.Items(i).Text) & " - " & .Items(i).SubItems(1).Text, font1, 12.0F)
                                            j = j + 1
                                        End If
                                    End If
                                Next
                            End If
                        End With


                        ' The representatives are written the same way as the D210 related rows:
                        ' field suffix j, item j-1, sub-items 1 to 3.
                        With DocsAADED211_EkproswpoiListView
                            If .Items.Count > 0 Then
                                For j As Integer = 1 To .Items.Count
                                    If form.GetField("ekproswpoisi_afm" & j.ToString.Trim) IsNot Nothing Then form.GetField("ekproswpoisi_afm" & j.ToString.Trim).SetValue(.Items(j - 1).SubItems(1).Text, font1, 12.0F)
                                    If form.GetField("ekproswpoisi_onomateponimo" & j.ToString.Trim) IsNot Nothing Then form.GetField("ekproswpoisi_onomateponimo" & j.ToString.Trim).SetValue(.Items(j - 1).SubItems(2).Text, font1, 12.0F)
                                    If form.GetField("ekproswpoisi_sxesi" & j.ToString.Trim) IsNot Nothing Then form.GetField("ekproswpoisi_sxesi" & j.ToString.Trim).SetValue(.Items(j - 1).SubItems(3).Text, font1, 12.0F)

                                Next
                            End If
                        End With


                        ' Member rows fill only AFM and name, from sub-items 1 and 2. This list
                        ' has no check beforehand.
                        With DocsAADED211_MeliListView
                            If .Items.Count > 0 Then
                                For j As Integer = 1 To .Items.Count
                                    If form.GetField("melos_afm" & j.ToString.Trim) IsNot Nothing Then form.GetField("melos_afm" & j.ToString.Trim).SetValue(.Items(j - 1).SubItems(1).Text, font1, 12.0F)
                                    If form.GetField("melos_onomateponimo" & j.ToString.Trim) IsNot Nothing Then form.GetField("melos_onomateponimo" & j.ToString.Trim).SetValue(.Items(j - 1).SubItems(2).Text, font1, 12.0F)
                                Next
                            End If
                        End With

                        ' The premises type and the reason for interruption are taken straight
                        ' from the combo box text, which can be empty.
                        If form.GetField("egatastasi_eidos") IsNot Nothing Then form.GetField("egatastasi_eidos").SetValue(DocsAADED211_EidosEgatastasisComboBox.Text, font1, 12.0F)
                        If form.GetField("diakopi_aitia") IsNot Nothing Then form.GetField("diakopi_aitia").SetValue(DocsAADED211_AitiaDiakopisComboBox.Text, font1, 12.0F)
                    End With

                    pdfDoc.Close()
                    End Using

                    If MsgBox("Έντυπο δημιουργήθηκε. Θέλετε να το ανοίξετε;", vbQuestion + vbYesNo, "Επιτυχία") = vbYes Then
                        Try
                            OpenExternalLink(literalpdfaddress)
                        Catch ex As Exception
                            MsgBox("Πρόβλημα κατά το άνοιγμα του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                        End Try
                    End If


                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά τη δημιουργία του εντύπου." & Environment.NewLine & Environment.NewLine & ex.Message, vbCritical, "Αποτυχία")
                End Try
                ' Restores the cursor after the D211 Try block, on success and on failure alike.
                Me.Cursor = Cursors.Default
        End Select
    End Sub

End Class
