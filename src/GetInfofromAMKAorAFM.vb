''' <summary>
''' Lets the user pick a stored login user, type an AFM or AMKA number and send it to
''' FirefoxWebBrowser for a lookup. FillIKALoginUsers must run before any lookup. It builds a
''' hidden, name-sorted list that stores each user's UsersInfo index, and the combo box copies that
''' list in the same order. Choosing a radio button calls CheckNumberReform, which clears the
''' results and sets the title, prompt and input length: 9 for AFM, 11 for AMKA. GetInfoButton_Click
''' passes its request through shared state (GetInfoAMKAorAFM, ActiveUserInfo, ActiveService,
''' ActiveStep) rather than through parameters.
''' </summary>
Public Class GetInfofromAMKAorAFM

    Private Sub AFMTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles AFMTextBox.KeyUp
        ' Pressing Enter in the text box runs the same validation and lookup as clicking the
        ' button.
        If e.KeyCode = Keys.Enter Then
            GetInfoButton.PerformClick()
        End If
    End Sub

    Private Sub CheckAFMCorrect_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Sub ClearAll()
        AFMTextBox.Text = ""
        ' Rebuilds the fixed label rows in column 0 and hides the list, so stale values never
        ' show. Column 1 holds the values, which the double-click handler copies.
        With ResultsListView
            .BeginUpdate()
            .Items.Clear()
            .Items.Add("Α.Μ.Κ.Α.:")
            .Items.Add("Α.Μ. ΕΦΚΑ:")
            .Items.Add("Α.Φ.Μ.:")
            .Items.Add("Επώνυμο:")
            .Items.Add("Όνομα:")
            .Items.Add("Όνομα πατέρα:")
            .Items.Add("Όνομα μητέρας:")
            .Items.Add("Ημερομηνία γέννησης:")
            .Items.Add("Ένδειξη:")

            ' With a width of 400 the columns become 140 and 240, leaving 5% spare.
            .Columns(0).Width = .Width * 0.35
            .Columns(1).Width = .Width * 0.6
            .Columns(0).TextAlign = HorizontalAlignment.Right
            .Visible = False
            .EndUpdate()
        End With
        ResultsInfoLabel.Visible = False
    End Sub

    Private Sub CheckAFMCorrect_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub FillIKALoginUsers()
        IKALoginUsersComboBox.Items.Clear()

        With IKALoginUsersHiddenListView
            ' With no users, the combo stays empty and GetInfoButton_Click refuses to run because
            ' SelectedIndex is -1.
            If UsersInfo.Count = 0 Then Exit Sub
            .BeginUpdate()
            .Items.Clear()
            For i = 0 To UsersInfo.Count - 1
                ' Only users with an IKA username are listed. Each row stores its UsersInfo index
                ' as a subitem, so the mapping survives sorting.
                If UsersInfo(i).Codes_IKA_Username <> "" Then
                    .Items.Add(UsersInfo(i).Eponimo & " " & UsersInfo(i).Onoma)
                    .Items(.Items.Count - 1).SubItems.Add(i)
                End If
            Next
            .Sorting = SortOrder.Ascending
            .Sort()
            .EndUpdate()
            IKALoginUsersComboBox.BeginUpdate()
            If .Items.Count > 0 Then
                ' The combo copies the sorted rows in order, so a combo index equals a hidden list
                ' row index, which GetInfoButton_Click relies on.
                For i = 0 To .Items.Count - 1
                    IKALoginUsersComboBox.Items.Add(.Items(i).Text)
                Next
                IKALoginUsersComboBox.SelectedIndex = 0
            End If
            IKALoginUsersComboBox.EndUpdate()
        End With

    End Sub

    Public Sub CheckNumberReform()
        ClearAll()
        If CheckAFMRadioButton.Checked = True Then
            Me.Text = "Έλεγχος στοιχείων βάσει ΑΦΜ"
            Label1.Text = "Γράψτε τον ΑΦΜ που θέλετε να ελέγξετε"
            AFMTextBox.MaxLength = 9
        End If
        If CheckAMKARadioButton.Checked = True Then
            Me.Text = "Έλεγχος στοιχείων βάσει ΑΜΚΑ"
            Label1.Text = "Γράψτε τον ΑΜΚΑ που θέλετε να ελέγξετε"
            AFMTextBox.MaxLength = 11
        End If
    End Sub

    Private Sub CheckAFMRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAFMRadioButton.CheckedChanged
        CheckNumberReform()
    End Sub

    Private Sub CheckAMKARadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAMKARadioButton.CheckedChanged
        CheckNumberReform()
    End Sub

    Private Sub CheckIBANRadioButton_CheckedChanged(sender As Object, e As EventArgs)
        CheckNumberReform()
    End Sub

    Private Sub GetInfoButton_Click(sender As Object, e As EventArgs) Handles GetInfoButton.Click
        If IKALoginUsersComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει χρήστη με τους κωδικούς του οποίου θα εισέλθετε στην υπηρεσία. Αν η λίστα είναι κενή, θα πρέπει να δηλώσετε στοιχεία εισόδου ΙΚΑ για κάποικον από τους χρήστες.", MsgBoxStyle.Critical, "Λάθος νούμερο")
            Exit Sub
        End If

        ' If neither radio button is checked, no number check is made before the lookup.
        If CheckAFMRadioButton.Checked = True Then
            If CheckAFM(AFMTextBox.Text) = False Then
                MsgBox("Λανθασμένος ΑΦΜ", MsgBoxStyle.Critical, "Λάθος νούμερο")
                Exit Sub
            End If
        End If
        If CheckAMKARadioButton.Checked = True Then
            If CheckAMKA(AFMTextBox.Text) = False Then
                MsgBox("Λανθασμένος ΑΜΚΑ", MsgBoxStyle.Critical, "Λάθος νούμερο")
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        GetInfoAMKAorAFM = AFMTextBox.Text
        ' Maps the combo index to the hidden row and parses subitem 1 back into the UsersInfo
        ' index. For example, combo entry 0 may refer to UsersInfo(3).
        ActiveUserInfo = UsersInfo(CInt(IKALoginUsersHiddenListView.Items(IKALoginUsersComboBox.SelectedIndex).SubItems(1).Text))
        ActiveService = "GetInfoFromAMKA"
        FirefoxWebBrowser.Show()
        ActiveStep = 1
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ResultsListView_DoubleClick(sender As Object, e As EventArgs) Handles ResultsListView.DoubleClick
        ' Copies the value column of the first selected row. A row still without a value copies an
        ' empty string.
        If ResultsListView.SelectedItems.Count > 0 Then My.Computer.Clipboard.SetText(ResultsListView.SelectedItems(0).SubItems(1).Text)
    End Sub

    Private Sub NewSearchButton_Click(sender As Object, e As EventArgs) Handles NewSearchButton.Click
        ClearAll()
    End Sub
End Class
