Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports iText.Kernel.Pdf.Canvas.Draw
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    Private CheckNewResult As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only a close started by the user asks for confirmation and saves. The Application.Exit call
    ''' below raises FormClosing again with CloseReason.ApplicationExitCall, so this block is
    ''' skipped the second time and no second prompt appears. Other close reasons also close without
    ''' prompting or saving.
    ''' </summary>
    Private Sub MainWindow_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            If MsgBox("Θέλετε να κλείσετε την εφαρμογή;", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Επιβεβαίωση εξόδου") = MsgBoxResult.Yes Then

                'Καθαρισμός tmp.rtf (αν διαγραφεί, θα εμφανίζονται οι εκτυπώσεις selection-layers)
                Try
                    ' The delete runs inside an empty Try, so a missing or locked tmp.rtf throws
                    ' and is ignored. Exit then continues without stopping.
                    My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "tmp.rtf", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch ex As Exception

                End Try

                ' This must run before ExportSettings. It copies the current column widths into
                ' CommandsSettings_ClientsColumnsSettings so they are written out, and
                ' ResizeMainColumns restores them on the next start.
                SetUserColumnsString()
                ExportSettings()

                ' ExportAll runs only when HasChanges is set, so an unchanged session exits
                ' without rewriting the data.
                If HasChanges = True Then
                    ExportAll(True)
                End If

                Application.Exit()

            Else
                ' Cancelling the event keeps the form open after the user answers No.
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order of steps matters. FillUsersList runs before the categories combo is filled and
    ''' before ResizeMainColumns sets widths. At that point SelectedIndex is -1, so no category
    ''' filter applies. The search text is empty, and every string contains an empty string, so the
    ''' surname test matches each user and the extra-column flags make no difference.
    ''' </summary>
    Private Sub MainWindow_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Έλεγχος αν υπάρχει ο φάκελος docs
        If My.Computer.FileSystem.DirectoryExists(RealDirectoryPath() & "docs") = False Then
            ' The docs folder is created beside the application when missing, so later code can
            ' assume it exists.
            My.Computer.FileSystem.CreateDirectory(RealDirectoryPath() & "docs")
        End If

        'Εμφάνιση ανενεργών χρηστών
        UserActions_ShowAllToolStripButton.Checked = CommandsSettings_ShowInactiveUsers

        'Φόρτωση χρηστών στο main list
        FillUsersList("", CommandsSettings_ShowInactiveUsers)

        'Φόρτωση χρηστών στο list ελέγχου
        FillUsersMessagesList()

        'Δημιουργία αντικειμένων για toolstripdropdownbutton Main_ServicesDropDownButton
        CreateServicesMenu()

        'Δημιουργία ευρετηρίου πεδίων για βελτίωση ταχύτητας
        FillIndexOfFields()

        'Αρχικό arrange μεγεθών κολώνων
        ResizeMainColumns()

        'Arrange του χώρου εργασιών ανάλογα με το selected user
        FormArrangebySelectedUser()

        'Ενημέρωση ToolStripComboBox με τα categories
        UpdateCategoriesToolStripButton()

        'Arrange tab updates
        ArrangeUpdatesArea()

        UserActions_SaveDataToolStripButton.Visible = CommandsSettings_SaveOnExit

        'Έλεγχος πρώτης εκκίνησης
        If UsersInfo.Count = 0 Then
            ' The form takes focus before the first-run prompt, so the message box opens over the
            ' main window.
            Me.Focus()
            If MsgBox("Καλωσορίσατε στην εφαρμογή My Tax Friend 5 for Windows. Για να χρησιμοποιήσετε την εφαρμογή θα πρέπει να προσθέσετε τα στοιχεία τουλάχιστον ενός χρήστη. Θέλετε να προσθέσετε τα στοιχεία τώρα;", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Πρώτη εκκίνηση") = MsgBoxResult.Yes Then
                ' PerformClick runs the same handler as a real click on the add-user button, so
                ' first-run setup reuses the normal add flow.
                UsersActions_AddToolStripButton.PerformClick()
            End If
        End If

        'Έναρξη BackgroundWorker
        UpdateBackgroundWorker.RunWorkerAsync()

        'Έναρξη UpdateTimer
        UpdateTimer.Start()

        'Ενεργοποίηση/απενεργοποίηση μενού διαχειριστή
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "norrorio.dat") = True Then
            ' The admin drop-down is only made visible when a specific file exists in the
            ' application directory. Otherwise it keeps its designer visibility.
            Main_AdminToolStripDropDownButton.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the category filter combo. The blank item at index 0 means no filtering, because
    ''' FillUsersList only filters when SelectedIndex is greater than 0. Clearing the items also
    ''' drops any previous selection.
    ''' </summary>
    Private Sub UpdateCategoriesToolStripButton()

        With UserActions_SearchCategoriesToolStripComboBox
            .Items.Clear()
            .Items.Add("")

            If CategoriesList.Count > 0 Then
                For counteritems = 0 To CategoriesList.Count - 1
                    .Items.Add(CategoriesList.Item(counteritems))
                Next
            End If

        End With

    End Sub

    Private Sub ArrangeUpdatesArea()
        ' The package version is zero-padded to three digits. For example, a
        ' CommandsSettings_PackageVersion of 7 gives "5.007" in the title.
        Me.Text = "My Tax Friend for Windows (έκδοση εφαρμογής " & My.Application.Info.Version.ToString & " - έκδοση υπηρεσιών 5." & CommandsSettings_PackageVersion.ToString("D3") & ")"
        ' Each group box takes 49.5% of the tab width, and the Double result is converted to
        ' Integer on assignment. For example, a width of 1000 gives 495 for each box, leaving a
        ' small gap between them.
        Updates_AppGroupBox.Width = (ChangesTabPage.Width) * 0.495
        Updates_ServicesGroupBox.Width = (ChangesTabPage.Width) * 0.495

        ' Both loads share one Try. If changes.rtf fails to load, the services text is not read
        ' either, and both boxes keep their previous contents.
        Try
            ChangesRichTextBox.LoadFile(RealDirectoryPath() & "changes.rtf")
            ChangesServicesTextBox.Text = IO.File.ReadAllText(RealDirectoryPath() & "\services\0.mco")
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds a pipe-separated string that always starts with "0" for the hidden index column,
    ''' followed by the width of each remaining column. With 13 columns this gives 13 parts, such as
    ''' "0|250|250|250|100|100|0|0|0|0|0|0|0". ResizeMainColumns needs at least that many parts to
    ''' accept the string.
    ''' </summary>
    Private Sub SetUserColumnsString()
        CommandsSettings_ClientsColumnsSettings = "0"
        With MainUsersListView
            For count = 1 To .Columns.Count - 1
                CommandsSettings_ClientsColumnsSettings = CommandsSettings_ClientsColumnsSettings & "|" & CStr(.Columns.Item(count).Width).Trim
            Next
        End With
    End Sub

    ''' <summary>
    ''' The search text and each field are normalised by GetLowecaseAndWithoutTonesString, then
    ''' compared as substrings. Surname, first name and AFM are always searched. The eight fields
    ''' AMKA, ID number, DOY, street, home phone, mobile, email and IBAN are searched only while
    ''' their columns 5 to 12 have a non-zero width. An empty search text matches every user.
    ''' </summary>
    Sub FillUsersList(Optional clientname As String = "", Optional showall As Boolean = False)
        Me.Cursor = Cursors.WaitCursor
        clientname = GetLowecaseAndWithoutTonesString(clientname)

        With MainUsersListView

            'Χρονοβόρα λειτουργία
            SortTheListview(MainUsersListView, False)

            .BeginUpdate()
            .Items.Clear()

            ' This array has eight flags, indices 0 to 7. Flag N mirrors column N+5, so a hidden
            ' column is left out of the search as well as the display.
            Dim showingextracolumns(7) As Boolean

            For counter = 0 To 7
                If .Columns.Item(counter + 5).Width > 0 Then
                    showingextracolumns(counter) = True
                Else
                    showingextracolumns(counter) = False
                End If
            Next

            'Αποφυγή εκκίνησης αν δεν έχει φορτώσει ακόμα ο table
            If UsersInfo.Count > 0 Then
                For ucount = 0 To UsersInfo.Count - 1
                    Dim itemisselected As Boolean = False

                    ' Disabled users are skipped unless showall is True. Or evaluates both sides,
                    ' which is harmless here.
                    If UsersInfo.Item(ucount).ClientDisabled = False Or showall = True Then
                        'Έλεγχος ονόματος
                        If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).Eponimo).Contains(clientname) = True Then
                            itemisselected = True
                        End If

                        'Έλεγχος ονόματος
                        If itemisselected = False Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).Onoma).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If

                        'Έλεγχος afm
                        If itemisselected = False Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).AFM).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If

                        'Έλεγχος amka
                        If itemisselected = False And showingextracolumns(0) = True Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).AMKA).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If


                        'Έλεγχος ΑΔΤ
                        If itemisselected = False And showingextracolumns(1) = True Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).IDNumber).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If


                        'Έλεγχος ΔΟΥ
                        If itemisselected = False And showingextracolumns(2) = True Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).DOY).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If

                        'Έλεγχος Διεύθυνσης οικίας
                        If itemisselected = False And showingextracolumns(3) = True Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).HomeAddress_Street).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If

                        'Έλεγχος Τηλεφώνου οικίας
                        If itemisselected = False And showingextracolumns(4) = True Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).HomeAddress_Telephone).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If

                        'Έλεγχος Κινητού τηλεφώνου
                        If itemisselected = False And showingextracolumns(5) = True Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).MobilePhone).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If

                        'Έλεγχος Email
                        If itemisselected = False And showingextracolumns(6) = True Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).Email).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If

                        'Έλεγχος IBAN
                        If itemisselected = False And showingextracolumns(7) = True Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo.Item(ucount).IBAN).Contains(clientname) = True Then
                                itemisselected = True
                            End If
                        End If

                        'Έλεγχος categories
                        If itemisselected = True Then
                            ' The category filter narrows only rows that already matched the text.
                            ' Index 0 is the blank entry, so nothing is filtered out when it is
                            ' selected.
                            If UserActions_SearchCategoriesToolStripComboBox.SelectedIndex > 0 Then
                                If IsCategoryExistsInUserCategoriesString(UsersInfo.Item(ucount).Categories, UserActions_SearchCategoriesToolStripComboBox.SelectedItem.ToString) = False Then
                                    itemisselected = False
                                End If
                            End If
                        End If

                        'Προσθήκη στο listview
                        If itemisselected = True Then
                            ' Column 0 stores the user's index in UsersInfo as text, not the row
                            ' position. The list is filtered, so these differ, and other code
                            ' converts this text back with CInt to reach the record.
                            Dim litem As ListViewItem = .Items.Add(CStr(ucount))
                            litem.SubItems.Add(UsersInfo.Item(ucount).Eponimo)
                            litem.SubItems.Add(UsersInfo.Item(ucount).Onoma)
                            litem.SubItems.Add(UsersInfo.Item(ucount).OnomaPatera)
                            litem.SubItems.Add(UsersInfo.Item(ucount).AFM)
                            litem.SubItems.Add(UsersInfo.Item(ucount).AMKA)
                            litem.SubItems.Add(UsersInfo.Item(ucount).IDNumber)

                            litem.SubItems.Add(UsersInfo.Item(ucount).DOY)
                            ' Street and number are shown joined by a space, but the search above
                            ' only looks at the street.
                            litem.SubItems.Add(UsersInfo.Item(ucount).HomeAddress_Street & " " & UsersInfo.Item(ucount).HomeAddress_Number)

                            litem.SubItems.Add(UsersInfo.Item(ucount).HomeAddress_Telephone)
                            litem.SubItems.Add(UsersInfo.Item(ucount).MobilePhone)
                            litem.SubItems.Add(UsersInfo.Item(ucount).Email)
                            litem.SubItems.Add(UsersInfo.Item(ucount).IBAN)

                            If UsersInfo.Item(ucount).ClientDisabled = True Then
                                ' Red marks disabled users, which only appear in the list when
                                ' showall is True.
                                litem.ForeColor = Color.Red
                            End If
                        End If
                    End If
                Next
            End If

            ' Assigning a comparer makes the ListView sort itself, by default on column 1, the
            ' surname.
            SortTheListview(MainUsersListView, True)
            .EndUpdate()

        End With

        ' The total counts the rows shown after filtering, not every entry in UsersInfo.
        RefreshTotals()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RefreshTotals()
        'Ενημέρωση Totals
        TotalUsersToolStripStatusLabel.Text = CStr(MainUsersListView.Items.Count) & " φορολογούμενοι."
        TotalUsersMessagesToolStripStatusLabel.Text = CStr(UsersMessagesListView.Items.Count) & " χρήστες για έλεγχο."
    End Sub

    ''' <summary>
    ''' A settings string with fewer than 13 parts is discarded, and this includes an empty one,
    ''' which splits into a single part. Defaults are used instead.
    ''' </summary>
    Private Sub ResizeMainColumns()
        Dim ColumnsParts() As String = CommandsSettings_ClientsColumnsSettings.Split("|"c)
        If ColumnsParts.Length < 13 Then
            CommandsSettings_ClientsColumnsSettings = ""
        End If

        'Columns resize main user listview
        With MainUsersListView
            If CommandsSettings_ClientsColumnsSettings = "" Then
                'No settings found
                .Columns.Item(0).Width = 0
                ' The defaults, for a list 1000 pixels wide, are 250 for each of columns 1 to 3
                ' and 100 for columns 4 and 5. Column 5 is AMKA, so by default it is visible and
                ' searched, while columns 6 to 12 stay hidden.
                .Columns.Item(1).Width = .Width * 0.25
                .Columns.Item(2).Width = .Width * 0.25
                .Columns.Item(3).Width = .Width * 0.25
                .Columns.Item(4).Width = .Width * 0.1
                .Columns.Item(5).Width = .Width * 0.1

                'Others = 0
                .Columns.Item(6).Width = 0
                .Columns.Item(7).Width = 0
                .Columns.Item(8).Width = 0
                .Columns.Item(9).Width = 0
                .Columns.Item(10).Width = 0
                .Columns.Item(11).Width = 0
                .Columns.Item(12).Width = 0

            Else
                'Settings found
                For count = 0 To ColumnsParts.Length - 1
                    ' A part that is not numeric hides its column by setting the width to 0. That
                    ' also removes the column from the FillUsersList search.
                    If IsNumeric(ColumnsParts(count)) = True Then
                        .Columns.Item(count).Width = CInt(ColumnsParts(count))
                    Else
                        .Columns.Item(count).Width = 0
                    End If

                Next
            End If
        End With

        'Columns resize UsersMessagesListview
        With UsersMessagesListView
            ' Column 0 holds the UsersInfo index and is kept hidden. The other columns take 20,
            ' 20, 20, 17 and 17 percent of the width.
            .Columns.Item(0).Width = 0
            .Columns.Item(1).Width = .Width * 0.2
            .Columns.Item(2).Width = .Width * 0.2
            .Columns.Item(3).Width = .Width * 0.2
            .Columns.Item(4).Width = .Width * 0.17
            .Columns.Item(5).Width = .Width * 0.17
        End With
    End Sub

    ''' <summary>
    ''' Passing False removes the comparer, sets Sorting to None and calls Sort, so rows stay in
    ''' insertion order during bulk changes. Passing True assigns a ListViewItemComparerAsc for
    ''' thecolumn. A ListView sorts as soon as its comparer is set, so no separate Sort call is
    ''' needed.
    ''' </summary>
    Sub SortTheListview(ByVal thelist As ListView, ByVal sortswitch As Boolean, Optional thecolumn As Byte = 1)
        With thelist
            If sortswitch = False Then
                .ListViewItemSorter = Nothing
                .Sorting = SortOrder.None
                .Sort()
            Else
                .ListViewItemSorter = New ListViewItemComparerAsc(thecolumn)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Restores the checking area to idle: the timer stops, the list accepts input again and the
    ''' progress bar returns to zero.
    ''' </summary>
    Private Sub EndUsersMessagesProcedure()
        UsersMessagesTimer.Stop()
        UsersMessagesListView.Enabled = True
        UsersMessagesProgressBar.Value = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the favorites menu in the order of FavoritesList. Each entry is matched to the
    ''' first ServicesData item with the same ServiceTag, and favorites with no matching service are
    ''' skipped. The Tag uses the same "ServiceTag|ServiceRequired" form as the services menu.
    ''' </summary>
    Sub CreateFavoritessMenu()
        'Μενού Αγαπημένων
        With UsersActions_FavoritesToolStripMenuItem
            'Site
            .DropDownItems.Clear()

            ' The old items are cleared first, so an empty favorites list leaves an empty menu.
            If FavoritesList.Count = 0 Then Exit Sub

            For counterfav = 0 To FavoritesList.Count - 1
                For counteritem = 0 To ServicesData.Count - 1
                    If ServicesData.Item(counteritem).ServiceTag = FavoritesList.Item(counterfav) Then
                        Dim tsitem As ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem(ServicesData.Item(counteritem).ServiceGroup & " / " & ServicesData.Item(counteritem).ServiceText, My.Resources.favorites32)
                        tsitem.Name = ServicesData.Item(counteritem).ServiceName
                        tsitem.Tag = ServicesData.Item(counteritem).ServiceTag & "|" & ServicesData.Item(counteritem).ServiceRequired
                        tsitem.ToolTipText = ServicesData.Item(counteritem).ServiceTooltip
                        .DropDownItems.Add(tsitem)
                        Exit For
                    End If
                Next
            Next
        End With

    End Sub

    ''' <summary>
    ''' Keeps a most-recent-first list of at most ten entries with no duplicates. A service that is
    ''' already listed moves to the front. A new entry in a full list is inserted at position 0,
    ''' making 11, and RemoveAt(10) then drops the oldest. The menu matches entries against
    ''' ServiceTag, so callers must pass the tag.
    ''' </summary>
    Sub AddLastService(servicename As String)
        If LastUsedServices.Contains(servicename) Then
            LastUsedServices.Remove(servicename)
        End If

        ' Index 0 is always the most recent service, and the menu below is built in this order.
        LastUsedServices.Insert(0, servicename)

        If LastUsedServices.Count > 10 Then
            LastUsedServices.RemoveAt(10)
        End If

        With UsersActions_LastUsedToolStripMenuItem
            .DropDownItems.Clear()

            If LastUsedServices.Count = 0 Then Exit Sub

            For counterserv = 0 To LastUsedServices.Count - 1
                For counteritem = 0 To ServicesData.Count - 1
                    If ServicesData.Item(counteritem).ServiceTag = LastUsedServices.Item(counterserv) Then
                        Dim tsitem As ToolStripMenuItem = New ToolStripMenuItem(ServicesData.Item(counteritem).ServiceGroup & " / " & ServicesData.Item(counteritem).ServiceText, My.Resources.lastusedservices32)
                        tsitem.Name = ServicesData.Item(counteritem).ServiceName
                        tsitem.Tag = ServicesData.Item(counteritem).ServiceTag & "|" & ServicesData.Item(counteritem).ServiceRequired
                        tsitem.ToolTipText = ServicesData.Item(counteritem).ServiceTooltip
                        .DropDownItems.Add(tsitem)
                        Exit For
                    End If
                Next
            Next
        End With

    End Sub

    ''' <summary>
    ''' services_new.dat chooses the XML import; otherwise the other import runs. If no services
    ''' load, the method returns before clearing, so the menu keeps its existing items.
    ''' </summary>
    Sub CreateServicesMenu()
        'Φόρτωση δεδομένων υπηρεσιών
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "services_new.dat") = True Then
            ImportServicesFromXML()
        Else
            ImportServices()
        End If

        If ServicesData.Count = 0 Then Exit Sub

        'Creation new services category list
        FillServicesCategories()

        'Δημιουργία menu και υπο-menu
        With Main_ServicesToolStripDropDownButton
            .DropDownItems.Clear()

            ' One submenu is created for each category, including categories with no matching
            ' services. Each submenu gets the same DropDownItemClicked handler as the top-level
            ' button.
            For counteritems = 0 To ServicesCategories.Count - 1
                Dim titem As ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem(ServicesCategories.Item(counteritems).Title)
                titem.Image = ServicesCategories.Item(counteritems).Icon
                AddHandler titem.DropDownItemClicked, AddressOf Main_ServicesToolStripDropDownButton_DropDownItemClicked

                For serviceitem = 0 To ServicesData.Count - 1
                    If ServicesData.Item(serviceitem).ServiceGroup = ServicesCategories.Item(counteritems).Title Then
                        ' A ServiceText of "-" adds a separator rather than a clickable service.
                        If ServicesData.Item(serviceitem).ServiceText = "-" Then
                            titem.DropDownItems.Add("-")
                        Else
                            Dim catitem As ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem(ServicesData.Item(serviceitem).ServiceText)
                            catitem.Name = ServicesData.Item(serviceitem).ServiceName
                            ' The Tag packs the service tag and its ServiceRequired value with a
                            ' pipe, the same format used by the favorites and recent-services
                            ' menus.
                            catitem.Tag = ServicesData.Item(serviceitem).ServiceTag & "|" & ServicesData.Item(serviceitem).ServiceRequired
                            catitem.ToolTipText = ServicesData.Item(serviceitem).ServiceTooltip
                            titem.DropDownItems.Add(catitem)
                        End If
                    End If
                Next

                .DropDownItems.Add(titem)
            Next

        End With
    End Sub

    ''' <summary>
    ''' Duplicates are found by looking up each existing row's stored UsersInfo index and comparing
    ''' that user's AFM. A duplicate shows an error and adds nothing. An AFM that GetUserIndexsbyAFM
    ''' cannot resolve to an index (-1) is ignored without a message.
    ''' </summary>
    Sub AddEntryToUsersMessagesListview(theafm As String)

        With UsersMessagesListView

            If .Items.Count > 0 Then
                For counteritems = 0 To .Items.Count - 1
                    If UsersInfo.Item(CInt(.Items.Item(counteritems).Text)).AFM = theafm Then
                        MsgBox("Ο χρήστης " & UsersInfo.Item(CInt(.Items.Item(counteritems).Text)).Eponimo & " " & UsersInfo.Item(CInt(.Items.Item(counteritems).Text)).Onoma & " υπάρχει ήδη στη λίστα.", MsgBoxStyle.Critical, "Διπλοεγγραφή")
                        Exit Sub
                    End If
                Next
            End If

            Dim useridinlist As Integer = GetUserIndexsbyAFM(theafm)
            If useridinlist = -1 Then Exit Sub

            SortTheListview(UsersMessagesListView, False)

            ' The new row copies the main list's layout for the first columns, and its last two
            ' subitems start empty.
            .Items.Add(useridinlist.ToString)
            .Items.Item(.Items.Count - 1).SubItems.Add(UsersInfo.Item(useridinlist).Eponimo)
            .Items.Item(.Items.Count - 1).SubItems.Add(UsersInfo.Item(useridinlist).Onoma)
            .Items.Item(.Items.Count - 1).SubItems.Add(UsersInfo.Item(useridinlist).OnomaPatera)
            .Items.Item(.Items.Count - 1).SubItems.Add("")
            .Items.Item(.Items.Count - 1).SubItems.Add("")

            SortTheListview(UsersMessagesListView, True)
            RefreshTotals()
        End With
    End Sub

    Sub FillUsersMessagesList()
        'Αρχικό fill users messages list, θυμάται τη λίστα
        With UsersMessagesListView
            .BeginUpdate()
            .Items.Clear()

            ' Split always returns at least one element, so an empty settings string still passes
            ' one empty AFM to AddEntryToUsersMessagesListview. If the saved string repeats an
            ' AFM, the duplicate message appears during loading.
            Dim UlistisString = Split(CommandsSettings_UsersMessagesString, "|")
            If UlistisString.Count > 0 Then
                For counteritems = 0 To UlistisString.Count - 1
                    AddEntryToUsersMessagesListview(UlistisString(counteritems))
                Next
            End If
            .EndUpdate()
        End With

        RefreshTotals()
    End Sub

    ''' <summary>
    ''' This runs on a worker thread, so it only records its outcome in CheckNewResult instead of
    ''' touching controls. The old mtf5version.ini is deleted before the download, so a failed
    ''' download leaves no local copy, and the exception message is stored in place of "ok".
    ''' </summary>
    Private Sub UpdateBackgroundWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles UpdateBackgroundWorker.DoWork
        Try
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf5version.ini") = True Then My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mtf5version.ini")
            My.Computer.Network.DownloadFile("http://www.updates.example/app5/mtf5version.ini", RealDirectoryPath() & "mtf5version.ini")
            CheckNewResult = "ok"
        Catch ex As Exception
            CheckNewResult = ex.Message
        End Try
    End Sub

End Class
