''' <summary>
''' Shows a list of user fields so the operator can tick which ones to take over. ClearlAll builds
''' rows for a mode. Each row holds a control name in a narrow first column, a label, a value in
''' column 2 and an incoming value in column 3. FillNewField then writes incoming values into column
''' 3 by control name. CheckDiffItems and ColorizeListview compare columns 2 and 3 to tick or
''' highlight the rows that differ, and the toolbar buttons change the ticks. OK closes with an OK
''' result only when at least one row is ticked.
''' </summary>
Public Class UserEdit_Fields

    Private Sub UserEdit_Fields_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Rebuilds the rows for a mode, matched by exact string. "full" gives personal, document,
    ''' contact, home, spouse and nationality rows; "emep" gives a shorter personal set plus the
    ''' home rows and another column 3 header; "home" gives only the home rows. Any other value
    ''' leaves the list empty. Row order follows the Add calls, and column 3 starts empty in every
    ''' row.
    ''' </summary>
    Sub ClearlAll(mode As String)


        With FieldsListView
            ' BeginUpdate and EndUpdate bracket the bulk clear and adds so the list repaints once,
            ' not once per row.
            .BeginUpdate()
            .Items.Clear()

            .Columns(0).Width = 20
            ' Widths are fractions of the control width converted to Integer; for a 400-pixel list
            ' the columns become 20, 140, 120 and 120.
            .Columns(1).Width = .Width * 0.35
            .Columns(2).Width = .Width * 0.3
            .Columns(3).Width = .Width * 0.3

            ' The header is reset on every call, so a header set by an earlier "emep" call does
            ' not carry over to other modes.
            .Columns(3).Text = "ΑΑΔΕ"

            '''' MAIN SECTION
            If mode = "full" Then

                .Items.Add(New ListViewItem(New String() {"UserAFMTextBox", "Α.Φ.Μ.", "", ""}))

                .Items.Add(New ListViewItem(New String() {"UserEponimoTextBox", "Επώνυμο", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserOnomaTextBox", "Όνομα", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserEponimoPateraTextBox", "Επώνυμο πατέρα", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserOnomaPateraTextBox", "Όνομα πατέρα", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserEponimoMiterasTextBox", "Επώνυμο μητέρας", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserOnomaMiterasTextBox", "Όνομα μητέρας", "", ""}))

                .Items.Add(New ListViewItem(New String() {"UserHmerominiaGennisisDateTimePicker", "Ημερομηνία γέννησης", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserToposGennisisTextBox", "Τόπος γέννησης", "", ""}))

                '''' DOCUMENT SECTION
                .Items.Add(New ListViewItem(New String() {"UserEidosTautotitasComboBox", "Είδος ταυτότητας", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserADTTextBox", "Α.Δ.Τ.", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserHmerominiaEkdosisDateTimePicker", "Ημερομηνία έκδοσης Α.Δ.Τ.", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserEkdousaArxiTextBox", "Εκδούσα αρχή Α.Δ.Τ.", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserDOYTextBox", "Δ.Ο.Υ.", "", ""}))

                .Items.Add(New ListViewItem(New String() {"UserIBANTextBox", "IBAN", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserHmerominiaThanatouDateTimePicker", "Ημερομηνία θανάτου", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserKinitoTextBox", "Κινητό τηλέφωνο", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserKatoikiaStatheroTextBox", "Σταθερό τηλέφωνο", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserEmailTextBox", "Email", "", ""}))

                .Items.Add(New ListViewItem(New String() {"UserFamilyStatusComboBox", "Οικογενειακή κατάσταση", "", ""}))

            End If


            '''' EMEP MAIN SECTION
            If mode = "emep" Then

                ' Replaces the header set above, so only this mode shows a different label for the
                ' incoming-value column.
                .Columns(3).Text = "ΕΜΕπ"

                .Items.Add(New ListViewItem(New String() {"UserAFMTextBox", "Α.Φ.Μ.", "", ""}))

                .Items.Add(New ListViewItem(New String() {"UserEponimoTextBox", "Επώνυμο", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserOnomaTextBox", "Όνομα", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserOnomaPateraTextBox", "Όνομα πατέρα", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserOnomaMiterasTextBox", "Όνομα μητέρας", "", ""}))

                '''' DOCUMENT SECTION
                .Items.Add(New ListViewItem(New String() {"UserEidosTautotitasComboBox", "Είδος ταυτότητας", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserADTTextBox", "Α.Δ.Τ.", "", ""}))

                .Items.Add(New ListViewItem(New String() {"UserKinitoTextBox", "Κινητό τηλέφωνο", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserKatoikiaStatheroTextBox", "Σταθερό τηλέφωνο", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserEmailTextBox", "Email", "", ""}))

            End If

            '''' HOME SECTION
            If mode = "full" Or mode = "home" Or mode = "emep" Then
                .Items.Add(New ListViewItem(New String() {"UserKatoikiaOdosTextBox", "Οδός κατοικίας", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserKatoikiaArithmosTextBox", "Αριθμός κατοικίας", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserKatoikiaPerioxiTextBox", "Περιοχή κατοικίας", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserKatoikiaTKTextBox", "Τ.Κ. κατοικίας", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserKatoikiaPoliTextBox", "Πόλη κατοικίας", "", ""}))

                .Items.Add(New ListViewItem(New String() {"UserHomeSizeNumericUpDown", "Μέγεθος κατοικίας", "", ""}))

                .Items.Add(New ListViewItem(New String() {"UserElectricityNumberTextBox", "Αριθμός παροχής κατοικίας", "", ""}))
            End If

            If mode = "full" Then
                '''' SPOUSE SECTION
                .Items.Add(New ListViewItem(New String() {"UserAFMSizigouTextBox", "Α.Φ.Μ. συζύγου", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserEponimoSizigouTextBox", "Επώνυμο συζύγου", "", ""}))
                .Items.Add(New ListViewItem(New String() {"UserOnomaSizigouTextBox", "Όνομα συζύγου", "", ""}))

                '''' FOREIGNER SECTION
                .Items.Add(New ListViewItem(New String() {"UserForeigner_NationalityTextBox", "Εθνικότητα", "", ""}))

            End If

            .EndUpdate()

        End With


    End Sub

    Sub ColorizeListview()

        ' An empty list means ClearlAll has not built rows, or ran with an unknown mode.
        If FieldsListView.Items.Count = 0 Then Exit Sub

        For Each item As ListViewItem In FieldsListView.Items
            ' Highlights a row only when column 3 is non-empty, differs from column 2 and is not a
            ' prefix of it. Column 2 "ABC123" with column 3 "ABC" stays uncoloured; column 2 "XY"
            ' with column 3 "ABC" turns blue. Rows that fail the test keep their current colour.
            If item.SubItems(3).Text <> "" And item.SubItems(2).Text <> item.SubItems(3).Text And Not item.SubItems(2).Text.StartsWith(item.SubItems(3).Text) Then
                item.ForeColor = Color.Blue
            End If
        Next

    End Sub

    Sub CheckDiffItems()

        If FieldsListView.Items.Count = 0 Then Exit Sub

        For Each item As ListViewItem In FieldsListView.Items
            ' Uses the same rule as ColorizeListview but also unticks every row that fails it, so
            ' the result replaces all earlier ticks rather than adding to them.
            If item.SubItems(3).Text <> "" And item.SubItems(2).Text <> item.SubItems(3).Text And Not item.SubItems(2).Text.StartsWith(item.SubItems(3).Text) Then
                item.Checked = True
            Else
                item.Checked = False
            End If
        Next

    End Sub


    ''' <summary>
    ''' Writes an incoming value into column 3 of the first row whose column 0 equals the given
    ''' control name. An empty name, an empty list or a name with no row changes nothing, so this
    ''' must run after ClearlAll has built the rows for the mode.
    ''' </summary>
    Sub FillNewField(thefieldname As String, thefieldvalue As String)

        If thefieldname = "" Then Exit Sub
        If FieldsListView.Items.Count = 0 Then Exit Sub

        For Each Item As ListViewItem In FieldsListView.Items
            If Item.SubItems(0).Text = thefieldname Then
                Item.SubItems(3).Text = thefieldvalue
                Exit For
            End If
        Next

    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click

        ' Setting DialogResult to None keeps the modal dialog open after the message, so the user
        ' can tick a row and press OK again.
        If FieldsListView.CheckedItems.Count = 0 Then
            MsgBox("Δεν έχετε επιλέξει κανένα πεδίο.", vbCritical, "Δεν επιλέχθηκε πεδίο")
            Me.DialogResult = DialogResult.None
        Else
            Me.DialogResult = DialogResult.OK
        End If

    End Sub

    Private Sub SelectNoneToolStripButton_Click(sender As Object, e As EventArgs) Handles SelectNoneToolStripButton.Click
        ListsActions_CheckNone(FieldsListView)
    End Sub

    Private Sub SelectDiffToolStripButton_Click(sender As Object, e As EventArgs) Handles SelectDiffToolStripButton.Click
        ' Replaces any manual ticks with the difference rule.
        CheckDiffItems()
    End Sub

    Private Sub SelectAllToolStripButton_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripButton.Click
        ListsActions_CheckAll(FieldsListView)
    End Sub

End Class
