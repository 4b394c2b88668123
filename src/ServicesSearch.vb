''' <summary>
''' A search window over ServicesData that filters services as the user types and keeps a
''' reorderable favorites list. Typing runs SearchAndDisplayServices, which refills SearchListView;
''' double-clicking a row in either list passes that row's Tag (the service tag and its required
''' value joined by "|") to ExecuteServiceFromListview, which checks it and then asks MainWindow to
''' start the service. Every change to the favorites goes through the Save button's handler, which
''' rebuilds FavoritesList from the hidden first column, writes the settings and rebuilds
''' MainWindow's favorites menu. UpdateTotals refreshes both status labels after either list
''' changes.
''' </summary>
Public Class ServicesSearch

    ' πλήκτρα πρόσβασης
    Private Sub ServicesSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ' αρχικοποιήσεις
    Private Sub ServicesSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' αρχικοποιήσεις
        ClearAll()

        ' σύνολα
        UpdateTotals()

        ' γέμισμα της λίστας αγαπημένων
        FillFavoritesList()

        ' ενεργοποίηση πεδίου αναζήτησης
        SearchTextBox.Focus()
    End Sub

    ' αρχικοποίηση εικόνας
    Private Sub ClearAll()
        SearchTextBox.Text = "" : SearchListView.Items.Clear() : ArrangeList()
    End Sub

    ' τακτοποίηση λιστών
    Private Sub ArrangeList()
        With SearchListView
            .BeginUpdate()
            ' The three columns share 95% of the control width, so a 600-pixel list gets columns
            ' of 90, 180 and 300.
            .Columns(0).Width = .Width * 0.15
            .Columns(1).Width = .Width * 0.3
            .Columns(2).Width = .Width * 0.5
            .EndUpdate()
        End With
        With FavoritesListView
            .BeginUpdate()
            ' Width 0 hides the column holding the service tag, which the Save handler reads back;
            ' the other three columns use the same proportions as the search list.
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.15
            .Columns(2).Width = .Width * 0.3
            .Columns(3).Width = .Width * 0.5
            .EndUpdate()
        End With
    End Sub

    ' αναζήτηση υπηρεσίας κατά το κείμενο
    Private Sub SearchAndDisplayServices()
        With SearchListView
            ' Clearing first means a query that is too short still leaves an empty list and a zero
            ' count.
            .Items.Clear() : TotalToolStripStatusLabel.Text = "0 υπηρεσίες"

            ' At least three characters are needed, so "ab" shows nothing and "abc" runs the
            ' search.
            If SearchTextBox.Text.Length < 3 Or ServicesData.Count = 0 Then Exit Sub

            For i = 0 To ServicesData.Count - 1
                ' The query and both fields pass through the same GetLowecaseAndWithoutTonesString
                ' conversion, so they are compared in one normalized form; a match in either the
                ' group or the text selects the service.
                If GetLowecaseAndWithoutTonesString(ServicesData(i).ServiceGroup).Contains(GetLowecaseAndWithoutTonesString(SearchTextBox.Text)) Or
                   GetLowecaseAndWithoutTonesString(ServicesData(i).ServiceText).Contains(GetLowecaseAndWithoutTonesString(SearchTextBox.Text)) Then
                    ' Entries whose text is "-" are never listed, even when their group matches.
                    If ServicesData(i).ServiceText <> "-" Then
                        .Items.Add(ServicesData(i).ServiceGroup) : .Items(.Items.Count - 1).SubItems.Add(ServicesData(i).ServiceText)
                        .Items(.Items.Count - 1).SubItems.Add(ServicesData(i).ServiceTooltip)
                        ' The Tag has the form "tag|required", which ExecuteServiceFromListview
                        ' splits on "|" and which the favorites Add button copies unchanged.
                        .Items(.Items.Count - 1).Tag = ServicesData(i).ServiceTag & "|" & ServicesData(i).ServiceRequired
                    End If
                End If
            Next
            ' This replaces the "0" set above with the real count and also refreshes the favorites
            ' count.
            UpdateTotals()
        End With
    End Sub

    ' ανοίγει την τρέχουσα υπηρεσία που είναι επιλεγμένη στη λίστα
    Private Sub ExecuteServiceFromListview(thelistview As ListView)
        With thelistview
            If .SelectedItems.Count = 0 Then Exit Sub

            ' A row with an empty Tag skips every check and every start but still reaches the
            ' Close at the end.
            If .SelectedItems(0).Tag <> "" Then
                ' έλεγχος ύπαρξης αρχείου οδηγιών πριν την εμφάνιση της υπηρεσίας. Η ύπαρξη του αρχείου ελέγχεται πλέον και στη MainWindow ως απαραίτητη συνθήκη
                Dim servicedata = Split(.SelectedItems(0).Tag, "|")
                ' The instructions file is checked before any population check, so a missing file
                ' stops things before MainWindow is consulted.
                If Not IsCommandsFileExists(servicedata(0)) Then
                    MsgBox("Η υπηρεσία αυτή δεν είναι διαθέσιμη.", vbCritical, "Δεν βρέθηκαν οδηγίες") : Exit Sub
                End If
                ' αν είναι πληθυσμιακή, έλεγξε αρχικά τον πληθυσμό. Εναλλακτικά τηρώ και στη φόρμα κλήσης παρόμοιο έλεγχο
                If servicedata.Count = 2 Then
                    If servicedata(1) <> "" Then
                        ' αν δεν επιτευχθεί ο πληθυσμός, εμφανίζω το σφάλμα στη MAinWindow πριν ξεκινήσω την εργασία
                        If Not MainWindow.ServicesControlCenterPass(servicedata(1)) Then Exit Sub
                        ' αν είναι ΚΕΑΟ, έλεγξε και τα απαραίτητα
                        If servicedata(1) = "keao" Then If Not MainWindow.KEAOControlCenterPass() Then Exit Sub
                    End If
                End If

                ' The AMKA search needs the full name, both parents' names, a birth date, the AFM
                ' and the ID number; each missing item shows its own message and returns with the
                ' window still open.
                If servicedata(0) = "Other_ExwAMKA" Then
                    If ActiveUserInfo.Eponimo = "" Or ActiveUserInfo.Onoma = "" Or ActiveUserInfo.OnomaPatera = "" Or ActiveUserInfo.OnomaMiteras = "" Then
                        MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητα το ονοματεπώνυμο και το όνομα πατέρα και μητέρας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbCritical, "Ελλιπή στοιχεία")
                        Exit Sub
                    End If
                    ' A birth date equal to 1 January 1900 counts as missing.
                    If Not ActiveUserInfo.HmerominiaGennisis <> DateSerial(1900, 1, 1) Then
                        MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητη η ημερομηνία γέννησης. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbCritical, "Ελλιπή στοιχεία")
                        Exit Sub
                    End If
                    If ActiveUserInfo.AFM = "" Then
                        MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο ΑΦΜ. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbCritical, "Ελλιπή στοιχεία")
                        Exit Sub
                    End If
                    If ActiveUserInfo.IDNumber = "" Then
                        MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο αριθμός ταυτότητας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbCritical, "Ελλιπή στοιχεία")
                        Exit Sub
                    End If
                End If

                ' Reached only when every check above has passed.
                MainWindow.StartWebServicebyTag(servicedata(0))
            End If
        End With

        ' Only the successful path and the empty-Tag path close the window; every failed check has
        ' already returned.
        Me.Close()
    End Sub

    ' κλήση υπηρεσίας από τη λίστα
    Private Sub SearchListView_DoubleClick(sender As Object, e As EventArgs) Handles SearchListView.DoubleClick
        ExecuteServiceFromListview(SearchListView)
    End Sub

    ' αποτελέσματα της αναζήτησης όταν αλλάζει το κείμενο
    Private Sub SearchTextBox_TextChanged(sender As Object, e As EventArgs) Handles SearchTextBox.TextChanged
        SearchAndDisplayServices()
    End Sub


    ' τακτοποίηση στοιχείων των λιστών όταν αλλάζει το μέγεθος της φόρμας
    Private Sub ServicesSearch_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        ArrangeList()
    End Sub

    ''' <summary>
    ''' SizeChanged also fires on maximize and restore, which do not raise ResizeEnd, so the column
    ''' widths follow those changes too.
    ''' </summary>
    Private Sub ServicesSearch_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ArrangeList()
    End Sub

    ' αναβάθμιση της λίστας των αγαπημένων με βάση το αρχείο settings
    Private Sub FillFavoritesList()
        With FavoritesListView
            ' The list is cleared before the empty check, so no stale rows remain when there are
            ' no favorites.
            .Items.Clear() : If FavoritesList.Count = 0 Then Exit Sub
            .BeginUpdate()
            For i = 0 To FavoritesList.Count - 1
                ' A favorite whose tag gives no service text is not shown, and the next save
                ' rebuilds FavoritesList from the shown rows, which drops it.
                If GetServiceTextFromTag(FavoritesList(i)) <> "" Then
                    .Items.Add(FavoritesList(i))
                    .Items(.Items.Count - 1).SubItems.Add(ServicesData(GetServiceIndexByTag(FavoritesList(i))).ServiceGroup)
                    .Items(.Items.Count - 1).SubItems.Add(ServicesData(GetServiceIndexByTag(FavoritesList(i))).ServiceText)
                    .Items(.Items.Count - 1).SubItems.Add(ServicesData(GetServiceIndexByTag(FavoritesList(i))).ServiceTooltip)
                    ' The Tag is built the same way as in the search list, so both lists can use
                    ' the same execution path.
                    .Items(.Items.Count - 1).Tag = FavoritesList(i) & "|" & ServicesData(GetServiceIndexByTag(FavoritesList(i))).ServiceRequired
                End If
            Next
            .EndUpdate()
        End With
        UpdateTotals()
    End Sub

    ' διαχείριση των αγαπημένων

    ' κουμπί μετακίνησης μιας υπηρεσίας πάνω
    Private Sub FavoritesMenu_UpToolStripButton_Click(sender As Object, e As EventArgs) Handles FavoritesMenu_UpToolStripButton.Click
        ' Only the first selected item moves; the save runs even when nothing is selected.
        If FavoritesListView.SelectedIndices.Count > 0 Then MoveListViewItemUp(FavoritesListView, FavoritesListView.SelectedIndices(0))
        FavoritesMenu_SaveToolStripButton.PerformClick()
    End Sub

    ' κουμπί μετακίνησης μιας υπηρεσίας κάτω
    Private Sub FavoritesMenu_DownToolStripButton_Click(sender As Object, e As EventArgs) Handles FavoritesMenu_DownToolStripButton.Click
        If FavoritesListView.SelectedIndices.Count > 0 Then MoveListViewItemDown(FavoritesListView, FavoritesListView.SelectedIndices(0))
        FavoritesMenu_SaveToolStripButton.PerformClick()
    End Sub

    ' κουμπί αφαίρεσης από τη λίστα αγαπημένων
    Private Sub FavoritesMenu_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles FavoritesMenu_DeleteToolStripButton.Click
        ' After the delete, the list is saved and then the totals are refreshed.
        ListsActions_Delete(FavoritesListView) : FavoritesMenu_SaveToolStripButton.PerformClick() : UpdateTotals()
    End Sub

    ' κουμπί προσθήκης στα αγαπημένα
    Private Sub FavoritesMenu_AddToolStripButton_Click(sender As Object, e As EventArgs) Handles FavoritesMenu_AddToolStripButton.Click
        If SearchListView.SelectedItems.Count = 0 Then
            MsgBox("Επιλέξτε μια υπηρεσία από την παραπάνω λίστα αναζήτησης.", vbCritical, "Καμία επιλογή") : Exit Sub
        End If
        ' The first part of the Tag becomes the row's hidden first column, which is the value the
        ' Save handler stores.
        Dim servicetag() As String = SearchListView.SelectedItems(0).Tag.ToString.Split("|"c)
        With FavoritesListView
            ' In the search row, the item text is the group and sub-items 1 and 2 hold the text
            ' and the tooltip; they fill favorites columns 1 to 3 in that order.
            .Items.Add(servicetag(0)) : .Items(.Items.Count - 1).SubItems.Add(SearchListView.SelectedItems(0).Text)
            .Items(.Items.Count - 1).SubItems.Add(SearchListView.SelectedItems(0).SubItems(1).Text)
            .Items(.Items.Count - 1).SubItems.Add(SearchListView.SelectedItems(0).SubItems(2).Text)
            .Items(.Items.Count - 1).Tag = SearchListView.SelectedItems(0).Tag
        End With
        FavoritesMenu_SaveToolStripButton.PerformClick() : UpdateTotals()
    End Sub

    ' κουμπί αποθήκευσης
    Private Sub FavoritesMenu_SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles FavoritesMenu_SaveToolStripButton.Click
        With FavoritesListView
            ' FavoritesList is rebuilt from the rows in their displayed order, so moving rows up
            ' or down changes the saved order before ExportSettings writes it.
            FavoritesList.Clear()
            For i = 0 To .Items.Count - 1
                FavoritesList.Add(.Items(i).Text)
            Next
            ExportSettings()
            ' ενημέρωση της φόρμας για αλλαγές
            MainWindow.CreateFavoritessMenu()
        End With
    End Sub

    ' ενημέρωση των συνόλων εικόνας
    Private Sub UpdateTotals()
        TotalToolStripStatusLabel.Text = SearchListView.Items.Count & " υπηρεσίες"
        TotalFavoritesToolStripStatusLabel.Text = FavoritesListView.Items.Count & " αγαπημένες υπηρεσίες"
    End Sub

    ' πρόσβαση στην επιλεγμένη υπηρεσία από την λίστα αγαπημένων
    Private Sub FavoritesListView_DoubleClick(sender As Object, e As EventArgs) Handles FavoritesListView.DoubleClick
        ExecuteServiceFromListview(FavoritesListView)
    End Sub

    Private Sub SearchListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SearchListView.SelectedIndexChanged

    End Sub
End Class
