Imports System.IO
Imports System.Collections.ObjectModel
Imports System.Text.RegularExpressions
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Public Class HeatInvoices
    ''' <summary>
    ''' Column 10 is the zero-width "ID" column. It holds each row's position in HeatInvoicesInfo,
    ''' and every handler below uses it to reach the real record.
    ''' </summary>
    Dim TheIndexColumn As Byte = 10S
    Private Sub HeatInvoices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ArrangeHeatInvoicesListView()
        'Sort years in search combobox
        With HeatInvoices_SearchYearToolStripComboBox
            .Items.Clear()
            ' Offers every year from 2020 up to the current year. For example, in 2025 the list is
            ' 2020 to 2025.
            For year As Integer = 2020 To Date.Now.Year
                .Items.Add(year)
            Next
            ' No year is preselected, so the first search is not limited by year.
            .SelectedIndex = -1
        End With
    End Sub

    Private Sub HeatInvoices_AddToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_AddToolStripButton.Click
        'Open form for adding new invoice, supply index as -1 for new entry
        With HeatInvoices_Edit
            .Text = "Νέο παραστατικό"
            .ClearAll()
            ' A tag of "-1" tells the edit form to add a new record rather than overwrite an
            ' existing one.
            .OK.Tag = "-1"
            'Load new form
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Refill listview if ok pressed
                FillHeatInvoicesListView()
            End If
        End With
    End Sub
    Public Sub ClearAll()
        ' An empty text in either search box turns that filter off in FillHeatInvoicesListView.
        Me.HeatInvoices_SearchYearToolStripComboBox.Text = ""
        Me.HeatInvoices_SearchNameToolStripComboBox.Text = ""
        Me.TotalsToolStripStatusLabel.Text = "0 εγγραφές"
        FillFiletypesImages()
    End Sub
    Private Sub ArrangeHeatInvoicesListView()
        'Distribute widths each time control is resized
        With Me.HeatInvoicesListView
            ' Widths are shares of the list width. At 1000 px the first column gets 50, the second
            ' 120 and the next eight get 100 each, 970 in total.
            .Columns(0).Width = CInt(.Width * 0.05)
            .Columns(1).Width = CInt(.Width * 0.12)
            .Columns(2).Width = CInt(.Width * 0.1)
            .Columns(3).Width = CInt(.Width * 0.1)
            .Columns(4).Width = CInt(.Width * 0.1)
            .Columns(5).Width = CInt(.Width * 0.1)
            .Columns(6).Width = CInt(.Width * 0.1)
            .Columns(7).Width = CInt(.Width * 0.1)
            .Columns(8).Width = CInt(.Width * 0.1)
            .Columns(9).Width = CInt(.Width * 0.1)
            ' Keeps the index column hidden even after a resize.
            .Columns(10).Width = 0
        End With
    End Sub
    Private Sub FillFiletypesImages()
        With Me.FileTypesImageList
            ' Clearing first lets this run repeatedly without adding a key twice.
            .Images.Clear()
            .Images.Add("pdf", My.Resources.filetypes_pdf_64)
            .Images.Add("other", My.Resources.filetypes_other_64)
            .Images.Add("bmp", My.Resources.filetypes_bmp_64)
            .Images.Add("gif", My.Resources.filetypes_gif_64)
            .Images.Add("jpeg", My.Resources.filetypes_jpeg_64)
            .Images.Add("jpg", My.Resources.filetypes_jpg_64)
            .Images.Add("png", My.Resources.filetypes_png_64)
        End With
    End Sub
    Public Function GetFullFilenameForHeatInvoiceFolder(ByVal thefile As String) As String
        ' Stored attachment paths use "<@>" for the program's HeatInvoices folder. For example,
        ' "<@>a.pdf" becomes RealDirectoryPath() & "HeatInvoices\a.pdf". Paths without the token
        ' come back unchanged.
        Return thefile.Replace("<@>", MyTaxFriendModule.RealDirectoryPath() & "HeatInvoices\")
    End Function
    Public Function GetHeatYear() As Integer
        ' October to December count toward the current year, January to September toward the
        ' previous one. November 2024 gives 2024, and March 2025 also gives 2024.
        If Date.Now.Month > 9 Then
            Return Date.Now.Year
        Else
            Return Date.Now.Year - 1
        End If
    End Function
    ''' <summary>
    ''' Rebuilds the list from HeatInvoicesInfo in stored order. Run it after every add, edit or
    ''' delete, because the hidden index column goes stale as soon as the collection changes.
    ''' </summary>
    Public Sub FillHeatInvoicesListView()
        With Me.HeatInvoicesListView
            .BeginUpdate()
            ' With no sorting, rows stay in ascending HeatInvoicesInfo order. The backward delete
            ' loop depends on that order.
            .Sorting = Windows.Forms.SortOrder.None
            .Items.Clear()
            With MyTaxFriendModule.HeatInvoicesInfo
                If .Count > 0 Then
                    For index As Integer = 0 To .Count - 1
                        'Define search keys, both must be true for record to be added
                        Dim insertExtractData As Boolean = True
                        ' A record is skipped if a year is given and does not match, or if a name
                        ' is given and is not found in the client's full name, ignoring case. VB
                        ' And/Or evaluate both sides, so the client lookup runs for every record
                        ' even when the name box is empty.
                        If (Me.HeatInvoices_SearchYearToolStripComboBox.Text <> "" And .Item(index).Year <> Me.HeatInvoices_SearchYearToolStripComboBox.Text) Or (Me.HeatInvoices_SearchNameToolStripComboBox.Text <> "" And UsersInfo.Item(GetUserIndexsbyAFM(.Item(index).ClientAFM)).FullName.ToLower.Contains(Me.HeatInvoices_SearchNameToolStripComboBox.Text.ToLower) = False) Then
                            insertExtractData = False
                        End If
                        If insertExtractData Then
                            Dim newItem As New ListViewItem
                            newItem.Text = .Item(index).Year 'Έτος
                            newItem.SubItems.Add(UsersInfo.Item(GetUserIndexsbyAFM(.Item(index).ClientAFM)).FullName)
                            newItem.SubItems.Add(.Item(index).InvoiceNumber) 'Αρ.. παραστατικού
                            newItem.SubItems.Add(.Item(index).InvoiceCompany) 'Όνομα εταιρίας
                            newItem.SubItems.Add(.Item(index).InvoiceAFM) 'ΑΦΜ εταιρίας
                            ' Date and amount text follow the current Windows culture.
                            newItem.SubItems.Add(FormatDateTime(.Item(index).InvoiceDate, DateFormat.ShortDate)) 'Ημερ/νία παραστατικού
                            newItem.SubItems.Add(FormatCurrency(.Item(index).InvoiceMoney)) 'ποσό
                            newItem.SubItems.Add(.Item(index).KoinoxristaInvoice) 'κοινοχρήστα
                            newItem.SubItems.Add(.Item(index).KoinoxristaDiaxeiristisAFM) 'ΑΦΜ διαχειριστή
                            ' A zero apartment amount is shown as an empty cell rather than as a
                            ' zero sum.
                            If .Item(index).KoinoxristaMoney = 0 Then
                                newItem.SubItems.Add("")
                            Else
                                newItem.SubItems.Add(FormatCurrency(.Item(index).KoinoxristaMoney)) 'ποσό διαμερίσματος
                            End If
                            ' Must stay the 11th sub-item so that it lines up with TheIndexColumn.
                            newItem.SubItems.Add(index) 'index
                            'If Done, color Black, else red
                            If .Item(index).IsDone Then
                                newItem.ForeColor = Color.Black
                            Else
                                newItem.ForeColor = Color.Red
                            End If
                            'Add color of file type
                            If .Item(index).AttachmentFile <> "" Then
                                ' The extension is lower-cased and has its dot removed, so "X.PDF"
                                ' becomes "pdf" and matches the keys added in FillFiletypesImages.
                                Dim extension As String = IO.Path.GetExtension(GetFullFilenameForHeatInvoiceFolder(.Item(index).AttachmentFile)).ToLower.TrimStart("."c)
                                If Me.FileTypesImageList.Images.ContainsKey(extension) Then
                                    'for known extension
                                    newItem.ImageKey = extension
                                Else
                                    'for an unknown file type
                                    newItem.ImageKey = "other"
                                End If
                            End If
                            ' Records without an attachment get no image.
                            Me.HeatInvoicesListView.Items.Add(newItem)
                        End If 'Judge insertTheData at start of searches
                    Next 'Main records insert loop
                End If 'Main count>0
            End With 'Shortcut to MyTaxFriendModule.HeatInvoicesInfo
            ' The total counts only the rows that passed the filters, not the whole collection.
            .EndUpdate()
            'Update status labels
            Me.TotalsToolStripStatusLabel.Text = Me.HeatInvoicesListView.Items.Count & " εγγραφές"
        End With 'Listview "Me.HeatInvoicesListView"
    End Sub
    Private Sub HeatInvoices_SearchToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_SearchToolStripButton.Click
        FillHeatInvoicesListView()
    End Sub

    ''' <summary>
    ''' ResizeEnd covers drag resizing, and SizeChanged covers maximise and restore, which do not
    ''' raise ResizeEnd.
    ''' </summary>
    Private Sub HeatInvoices_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        ArrangeHeatInvoicesListView()
    End Sub

    Private Sub HeatInvoices_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ArrangeHeatInvoicesListView()
    End Sub

    Private Sub HeatInvoices_EditToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_EditToolStripButton.Click
        'Check if at least one record is select else exit
        If Me.HeatInvoicesListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        'Get index of first selected record in main info file
        Dim heatInvoicesinfoIDX As Integer = CInt(Me.HeatInvoicesListView.SelectedItems.Item(0).SubItems(TheIndexColumn).Text)
        'open details modification form
        With HeatInvoices_Edit
            .Text = "Επεξεργασία παραστατικού " & HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceNumber
            .ClearAll() 'Make sure that form is clean
            ' The integer tag is the HeatInvoicesInfo position that OK will overwrite.
            .OK.Tag = heatInvoicesinfoIDX 'When OK is pressed, the value of tag will show what record to modify
            'Fill the tab sheet
            .HeatInvoiceGeneral_YearComboBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).Year
            .HeatInvoiceGeneral_ClientNameTextBox.Text = UsersInfo.Item(GetUserIndexsbyAFM(HeatInvoicesInfo.Item(heatInvoicesinfoIDX).ClientAFM)).FullName
            .HeatInvoiceGeneral_ClientAFMTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).ClientAFM
            .CompanyNameToolStripTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceCompany
            .CompanyAFMToolStripTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceAFM
            .HeatInvoiceInfo_InvoiceNumberTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceNumber
            .HeatInvoiceInfo_InvoiceDateDateTimePicker.Value = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceDate
            .HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceMoney
            .HeatInvoiceInfo_IsKoinoxristaCheckBox.Checked = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).IsKoinoxrista
            .HeatInvoiceInfo_KoinoxristaInvoiceTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).KoinoxristaInvoice
            .HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).KoinoxristaDiaxeiristisAFM
            .HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Value = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).KoinoxristaMoney
            .HeatInvoiceInfo_IsDoneCheckBox.Checked = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).IsDone
            .HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).AttachmentFile
            'Open modal form and get results
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Refill listview if ok pressed
                FillHeatInvoicesListView()
            End If
        End With
    End Sub
    Private Sub HeatInvoicesListView_DoubleClick(sender As Object, e As EventArgs) Handles HeatInvoicesListView.DoubleClick
        HeatInvoices_EditToolStripButton.PerformClick()
    End Sub

    Private Sub HeatInvoicesListView_KeyUp(sender As Object, e As KeyEventArgs) Handles HeatInvoicesListView.KeyUp
        ' Insert adds a record, and Delete goes through the same confirmation as the button.
        If e.KeyCode = System.Windows.Forms.Keys.Insert Then HeatInvoices_AddToolStripButton.PerformClick()
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then HeatInvoices_DeleteToolStripButton.PerformClick()
    End Sub
    Private Sub HeatInvoices_SearchYearToolStripComboBox_KeyUp(sender As Object, e As KeyEventArgs) Handles HeatInvoices_SearchYearToolStripComboBox.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then HeatInvoices_SearchToolStripButton.PerformClick()
    End Sub

    Private Sub HeatInvoices_SearchNameToolStripComboBox_KeyUp(sender As Object, e As KeyEventArgs) Handles HeatInvoices_SearchNameToolStripComboBox.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then HeatInvoices_SearchToolStripButton.PerformClick()
    End Sub

    Private Sub HeatInvoices_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_DeleteToolStripButton.Click
        'Check if at least one record is select else exit
        If Me.HeatInvoicesListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        'Confirm delete
        If MsgBox("Θέλετε να διαγράψετε τις επιλεγμένες εγγραφές;", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Επιβεβαίωση") = MsgBoxResult.No Then
            Exit Sub
        End If
        'Get all selected items in main info file and delete selected records
        With Me.HeatInvoicesListView
            ' Rows are walked from last to first. Because rows follow collection order, higher
            ' positions are removed first, and the lower positions still to be read stay valid.
            For index As Integer = .Items.Count - 1 To 0 Step -1
                If .Items.Item(index).Selected = True Then
                    'Reads indexes from main info file for selected listview items
                    Dim heatInvoicesinfoIDX As Integer = CInt(.Items.Item(index).SubItems(TheIndexColumn).Text)
                    MyTaxFriendModule.HeatInvoicesInfo.RemoveAt(heatInvoicesinfoIDX)
                End If
            Next
        End With
        ' When saving on exit is off, every change is written at once.
        If MyTaxFriendModule.CommandsSettings_SaveOnExit = False Then ExportAll(False)
        'Refill listview
        FillHeatInvoicesListView()
    End Sub

    Private Sub HeatInvoices_CopyNewToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_CopyNewToolStripButton.Click
        'Check if at least one record is select else exit
        If Me.HeatInvoicesListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        'Get index of first selected record in main info file
        Dim heatInvoicesinfoIDX As Integer = CInt(Me.HeatInvoicesListView.SelectedItems.Item(0).SubItems(TheIndexColumn).Text)
        'open details modification form
        With HeatInvoices_Edit
            .Text = "Νέο παραστατικό"
            .ClearAll() 'Make sure that form is clean
            ' The copy is saved as a new record. Date, amounts, the done flag and the attachment
            ' keep the values ClearAll left.
            .OK.Tag = "-1" 'When OK is pressed, the value of tag will show what record to modify
            'Fill the tab sheet
            .HeatInvoiceGeneral_YearComboBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).Year
            .HeatInvoiceGeneral_ClientNameTextBox.Text = UsersInfo.Item(GetUserIndexsbyAFM(HeatInvoicesInfo.Item(heatInvoicesinfoIDX).ClientAFM)).FullName
            .HeatInvoiceGeneral_ClientAFMTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).ClientAFM
            .CompanyNameToolStripTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceCompany
            .CompanyAFMToolStripTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceAFM
            ' Keeps only the leading non-digit prefix of the invoice number. "ΤΔΑ1234" gives
            ' "ΤΔΑ", and a number that starts with a digit gives "".
            .HeatInvoiceInfo_InvoiceNumberTextBox.Text = Regex.Match(HeatInvoicesInfo.Item(heatInvoicesinfoIDX).InvoiceNumber, "^[^\d]+").Value
            .HeatInvoiceInfo_IsKoinoxristaCheckBox.Checked = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).IsKoinoxrista
            .HeatInvoiceInfo_KoinoxristaInvoiceTextBox.Text = Regex.Match(HeatInvoicesInfo.Item(heatInvoicesinfoIDX).KoinoxristaInvoice, "^[^\d]+").Value
            .HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.Text = HeatInvoicesInfo.Item(heatInvoicesinfoIDX).KoinoxristaDiaxeiristisAFM
            'Open modal form and get results
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Refill listview if ok pressed
                FillHeatInvoicesListView()
            End If
        End With
    End Sub

    Private Sub HeatInvoicesMenu_AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeatInvoicesMenu_AddToolStripMenuItem.Click
        HeatInvoices_AddToolStripButton.PerformClick()
    End Sub
    Private Sub HeatInvoicesMenu_CopyNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeatInvoicesMenu_CopyNewToolStripMenuItem.Click
        HeatInvoices_CopyNewToolStripButton.PerformClick()
    End Sub
    Private Sub HeatInvoicesMenu_EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeatInvoicesMenu_EditToolStripMenuItem.Click
        HeatInvoices_EditToolStripButton.PerformClick()
    End Sub

    Private Sub HeatInvoicesMenu_DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeatInvoicesMenu_DeleteToolStripMenuItem.Click
        HeatInvoices_DeleteToolStripButton.PerformClick()
    End Sub

    Private Sub HeatInvoicesMenu_SendToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeatInvoicesMenu_SendToolStripMenuItem.Click
        HeatInvoices_SendToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Copy, edit and open attachment need exactly one row. Delete, send and the done flags accept
    ''' several rows.
    ''' </summary>
    Private Sub HeatIncoicesContextMenuStrip_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles HeatIncoicesContextMenuStrip.Opening
        HeatInvoicesMenu_AddToolStripMenuItem.Enabled = True
        Dim selectedItemsCount As Integer = Me.HeatInvoicesListView.SelectedItems.Count
        Select Case selectedItemsCount
            Case 0
                HeatInvoicesMenu_CopyNewToolStripMenuItem.Enabled = False
                HeatInvoicesMenu_EditToolStripMenuItem.Enabled = False
                HeatInvoicesMenu_DeleteToolStripMenuItem.Enabled = False
                HeatInvoicesMenu_SendToolStripMenuItem.Enabled = False
                HeatInvoicesMenu_SetAsDoneToolStripMenuItem.Enabled = False
                HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem.Enabled = False
                HeatInvoicesMenu_OpenAttachmentToolStripMenuItem.Enabled = False
            Case 1
                HeatInvoicesMenu_CopyNewToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_EditToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_DeleteToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_SendToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_SetAsDoneToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_OpenAttachmentToolStripMenuItem.Enabled = True
            Case Is > 1
                HeatInvoicesMenu_CopyNewToolStripMenuItem.Enabled = False
                HeatInvoicesMenu_EditToolStripMenuItem.Enabled = False
                HeatInvoicesMenu_DeleteToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_SendToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_SetAsDoneToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem.Enabled = True
                HeatInvoicesMenu_OpenAttachmentToolStripMenuItem.Enabled = False
        End Select
    End Sub

    Private Sub HeatInvoices_SetAsDoneToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_SetAsDoneToolStripButton.Click
        'Check if at least one record is select else exit
        If Me.HeatInvoicesListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        'Find all selected items and set it as done
        With Me.HeatInvoicesListView
            ' Reads the stored positions before the list is refilled, while the hidden column
            ' still matches the collection.
            For index As Integer = 0 To .Items.Count - 1
                If .Items.Item(index).Selected = True Then
                    'Set selected items as done in main info file
                    MyTaxFriendModule.HeatInvoicesInfo.Item(CInt(.Items.Item(index).SubItems(TheIndexColumn).Text)).IsDone = True
                End If
            Next
        End With
        If MyTaxFriendModule.CommandsSettings_SaveOnExit = False Then ExportAll(False)
        'Refill listview
        FillHeatInvoicesListView()
    End Sub
    Private Sub HeatInvoices_SetAsNotDoneToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_SetAsNotDoneToolStripButton.Click
        'Check if at least one record is select else exit
        If Me.HeatInvoicesListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        'Find all selected items and set it as not done
        With Me.HeatInvoicesListView
            For index As Integer = 0 To .Items.Count - 1
                If .Items.Item(index).Selected = True Then
                    'Set selected items as not done in main info file
                    MyTaxFriendModule.HeatInvoicesInfo.Item(CInt(.Items.Item(index).SubItems(TheIndexColumn).Text)).IsDone = False
                End If
            Next
        End With
        If MyTaxFriendModule.CommandsSettings_SaveOnExit = False Then ExportAll(False)
        'Refill listview
        FillHeatInvoicesListView()
    End Sub
    Private Sub HeatInvoicesMenu_SetAsDoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeatInvoicesMenu_SetAsDoneToolStripMenuItem.Click
        HeatInvoices_SetAsDoneToolStripButton.PerformClick()
    End Sub

    Private Sub HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeatInvoicesMenu_SetAsNotDoneToolStripMenuItem.Click
        HeatInvoices_SetAsNotDoneToolStripButton.PerformClick()
    End Sub

    Private Sub HeatInvoices_SendToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_SendToolStripButton.Click
        'Check if at least one record is select else exit
        If Me.HeatInvoicesListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        'Start Sending lists to AADE
        SeleniumOps_AADESendHeatInvoices()
    End Sub
    Private Sub SeleniumOps_AADESendHeatInvoices()
        'Month number (1-12)
        Dim MonthNumber As Integer
        'Check if the selected invoices belong to the same user and if they are all not done
        With Me.HeatInvoicesListView
            For indexListView = 0 To .SelectedItems.Count - 1
                ' Every selected row must belong to the same client as the first one and must not
                ' already be marked as submitted. Otherwise nothing is sent.
                If HeatInvoicesInfo(.SelectedItems.Item(indexListView).SubItems(TheIndexColumn).Text).ClientAFM <> HeatInvoicesInfo(.SelectedItems.Item(0).SubItems(TheIndexColumn).Text).ClientAFM Then
                    'selected records are not from the same user
                    MsgBox("Για την υποβολή πολλαπλών παραστατικών, θα πρέπει να επιλογούν εγγραφές ίδιου χρήστη.", MsgBoxStyle.Critical, "Πολλαπλοί χρήστες")
                    Exit Sub
                End If
                If HeatInvoicesInfo(.SelectedItems.Item(indexListView).SubItems(TheIndexColumn).Text).IsDone Then
                    'selected records are already submitted
                    MsgBox("Έχετε επιλέξει παραστατικά που έχουν ήδη υποβληθεί.", MsgBoxStyle.Critical, "Υποβληθέντα παραστατικά")
                    Exit Sub
                End If
            Next
        End With 'Listview
        'All good. Get info about the user and check of the credentials are in place
        Dim userinfoIDX As Integer = GetUserIndexsbyAFM(HeatInvoicesInfo(Me.HeatInvoicesListView.SelectedItems.Item(0).SubItems(TheIndexColumn).Text).ClientAFM)
        With UsersInfo.Item(userinfoIDX)
            ' Both the Taxisnet username and password must be stored before the browser is opened.
            If .Codes_AADE_Username = "" Or .Codes_AADE_Password = "" Then
                MsgBox("Ο χρήστης δεν έχει δηλωμένους κωδικούς Taxisnet.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
                Exit Sub
            End If
        End With
        'Disable the UI
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        ' From here on, every exit path must quit the driver and restore Enabled and Cursor, or
        ' the form stays locked.
        Me.Enabled = False
        ' Runs before the credentials are typed with SendKeys below.
        DisableCapsLock()
        'so far so good, it appers that we'll go on
        'Create the chromedriver options
        Dim chromeDriverOptions As New ChromeOptions
        With chromeDriverOptions
            .BinaryLocation = ChromeEXEPath
        End With
        'Create the chromedriver service
        Dim chromedriverserviceProcs As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        chromeDriverOptions.AddArgument("--start-maximized")
        'Open the driver
        Dim TheChromeDriver As IWebDriver = New ChromeDriver(chromedriverserviceProcs, chromeDriverOptions)
        Dim js As IJavaScriptExecutor = CType(TheChromeDriver, IJavaScriptExecutor)
        ' Until returns as soon as its condition holds and throws once the 10 seconds run out.
        Dim wait As New WebDriverWait(TheChromeDriver, TimeSpan.FromSeconds(10)) 'this will wait at least 10sec until the page is ready 
        Try
            'Go to AADE url login page
            TheChromeDriver.Navigate.GoToUrl("https://www1.aade.gr/aadeapps3/myThermansi")
            'Wait for full load
            wait.Until(Function(d As IWebDriver) CType(d, IJavaScriptExecutor).ExecuteScript("return document.readyState").ToString() = "complete")
        Catch ex As Exception
            TheChromeDriver.Quit()
            Me.Enabled = True
            Me.Cursor = Windows.Forms.Cursors.Default
            Activate()
            Focus()
            MsgBox("Αδυναμία προσπέλασης στα στοιχεία της σελίδας. Παρακαλώ ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        'wait some more time
        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        'Click on tax buttons
        Try
            ' The button is located by its visible Greek label, so any change to the portal's
            ' wording breaks this lookup.
            Dim buttonTaxes As IWebElement = TheChromeDriver.FindElement(By.XPath("//div[contains(@class,'btn1') and contains(.,'Τα Παραστατικά μου')]"))
            buttonTaxes.Click()
        Catch ex As Exception
            TheChromeDriver.Quit()
            Me.Enabled = True
            Me.Cursor = Windows.Forms.Cursors.Default
            Activate()
            Focus()
            MsgBox("Πρόβλημα στην εύρεση του πλήκτρου Παραστατικών. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        'wait some more time
        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        'The form below is a login form -name user name and provide password
        'Enter username and press ENTER to proceed on the next form
        Try
            ' SendKeys types into whichever window has the operating-system focus, not through
            ' WebDriver. The browser's login field must be focused, and TAB moves from the
            ' username to the password.
            SendKeys.SendWait(GetPassWithoutSpecialChars(DecryptMe(UsersInfo.Item(userinfoIDX).Codes_AADE_Username)))
            SendKeys.Send("{TAB}")
            SendKeys.SendWait(GetPassWithoutSpecialChars(DecryptMe(UsersInfo.Item(userinfoIDX).Codes_AADE_Password)))
            SendKeys.Send("{ENTER}")
        Catch ex As Exception
            TheChromeDriver.Quit()
            Me.Enabled = True
            Me.Cursor = Windows.Forms.Cursors.Default
            Activate()
            Focus()
            MsgBox("Πρόβλημα κατά την εισαγωγή των στοιχείων πρόσβασης. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try

        'wait some more time
        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
        ' The login may open a new tab, so control moves to the last window handle.
        Try
            TheChromeDriver.SwitchTo.Window(TheChromeDriver.WindowHandles.Last) 'in case more tabs are open, switch to latest
        Catch ex As Exception
            TheChromeDriver.Quit()
            Me.Enabled = True
            Me.Cursor = Windows.Forms.Cursors.Default
            Activate()
            Focus()
            MsgBox("Αδυναμία προσπέλασης στα στοιχεία της σελίδας. Παρακαλώ ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        'Check whether the user is not permitted to declare invoices
        Dim result As ReadOnlyCollection(Of IWebElement) = TheChromeDriver.FindElements(By.XPath("//h4[contains(text(),'Δεν έχετε δικαίωμα υποβολής δήλωσης παραστατικών')]"))
        If result.Count > 0 Then
            Dim notPermittedText As String = result(0).Text.Trim
            TheChromeDriver.Quit()
            Me.Enabled = True
            Me.Cursor = Windows.Forms.Cursors.Default
            Activate()
            Focus()
            MsgBox(notPermittedText, MsgBoxStyle.Information, "Μη δυνατότητα υποβολής παραστατικών")
            Exit Sub
        End If


        Dim checkbox As IWebElement
        Try
            ' The consent box is clicked through script and followed by a change event so the page
            ' registers it. If it is missing, the run simply carries on.
            checkbox = TheChromeDriver.FindElement(By.Id("apodoxiCheckBox"))
            If checkbox.Selected = False Then
                js.ExecuteScript("arguments[0].click();arguments[0].dispatchEvent(new Event('change', {bubbles:true}));", checkbox)
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            End If
        Catch ex As Exception
            'ignore this click
        End Try


        Dim newDeclaration As IWebElement
        Dim alreadyDeclared As Boolean
        'So far.. All is well
        'Maybe this is the first time that a user enters to enter paper, or was there maybe a previous paper that is not answered???
        Try
            'First get a list of all page positive results. Add new invoice button will exist for first timer
            alreadyDeclared = TheChromeDriver.FindElements(By.XPath("//button[contains(normalize-space(.),'Εισαγωγή Παραστατικού')]")).Count > 0
            If alreadyDeclared = False Then
                newDeclaration = TheChromeDriver.FindElement(By.Id("button-basic"))
                js.ExecuteScript("arguments[0].click();", newDeclaration)
                'wait some more time
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
                'Click on new amending declaration
                Dim neaTropopoitiki As IWebElement = TheChromeDriver.FindElement(By.XPath("//a[contains(normalize-space(.),'Δημιουργία Τροποποιητικής Δήλωσης')]"))
                neaTropopoitiki.Click()
                'wait some more time
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            End If
        Catch ex As Exception
            TheChromeDriver.Quit()
            Me.Enabled = True
            Me.Cursor = Windows.Forms.Cursors.Default
            Activate()
            Focus()
            MsgBox("Αδυναμία προσπέλασης στα στοιχεία της σελίδας. Παρακαλώ ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
            Exit Sub
        End Try
        'Got to until here, so the declaration is ready to insert records
        'Insert records for all records in the listview
        For indexListView = 0 To Me.HeatInvoicesListView.SelectedItems.Count - 1
            ' Each invoice opens its own entry dialog, is filled in, and is saved before the next
            ' one starts.
            Dim indexMainInfo As Integer = CInt(Me.HeatInvoicesListView.SelectedItems.Item(indexListView).SubItems(TheIndexColumn).Text)
            'Open dialog
            Try
                Dim insertNewRowButton As IWebElement = TheChromeDriver.FindElement(By.XPath("//button[contains(normalize-space(),'Εισαγωγή Παραστατικού')]"))
                insertNewRowButton.Click()
            Catch ex As Exception
                TheChromeDriver.Quit()
                Me.Enabled = True
                Me.Cursor = Windows.Forms.Cursors.Default
                Activate()
                Focus()
                MsgBox("Πρόβλημα κατά την εύρεση του πλήκτρου Εισαγωγής Παραστατικού. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try
            'wait some more time
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            'Fill the elements
            Try
                'arepitagis = Αρ.. παραστατικού
                TheChromeDriver.FindElement(By.Name("arepitagis")).SendKeys(HeatInvoicesInfo.Item(indexMainInfo).InvoiceNumber)
                'afmekdoti = ΑΦΜ εκδότη
                TheChromeDriver.FindElement(By.Name("afmekdoti")).SendKeys(HeatInvoicesInfo.Item(indexMainInfo).InvoiceAFM)
                'companyname = Όνομα εταιρίας
                TheChromeDriver.FindElement(By.Name("companyname")).SendKeys(HeatInvoicesInfo.Item(indexMainInfo).InvoiceCompany)
                'poso = ποσό
                TheChromeDriver.FindElement(By.Name("poso")).SendKeys(HeatInvoicesInfo.Item(indexMainInfo).InvoiceMoney.ToString)
                'To go through the calendar we have to
                '-open the calendar
                TheChromeDriver.FindElement(By.CssSelector("button.p-datepicker-dropdown")).Click()
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
                'this is the required invoice date, formatted as year-month-day where months count from 0 (Jan = 0 to Dec = 11)
                Dim invoicedateydate As Date = HeatInvoicesInfo.Item(indexMainInfo).InvoiceDate
                ' The portal's day cells use year-month-day with months counted from 0 and no zero
                ' padding. For example, 5 March 2024 becomes "2024-2-5".
                Dim invoicedateymmdd As String = invoicedateydate.Year & "-" & CInt(invoicedateydate.Month - 1).ToString() & "-" & invoicedateydate.Day
                'At start, current date is displayed and we need to move forwards or backwards until we reach the desired month and year
                Do
                    'first find the month and year
                    Dim monthData As String = TheChromeDriver.FindElement(By.CssSelector("button.p-datepicker-select-month")).Text.Trim()
                    Dim yearData As String = TheChromeDriver.FindElement(By.CssSelector("button.p-datepicker-select-year")).Text.Trim()
                    'convert month and year to Date 
                    Select Case monthData
                        Case "Ιανουάριος"
                            MonthNumber = 1
                        Case "Φεβρουάριος"
                            MonthNumber = 2
                        Case "Μάρτιος"
                            MonthNumber = 3
                        Case "Απρίλιος"
                            MonthNumber = 4
                        Case "Μάιος"
                            MonthNumber = 5
                        Case "Ιούνιος"
                            MonthNumber = 6
                        Case "Ιούλιος"
                            MonthNumber = 7
                        Case "Αύγουστος"
                            MonthNumber = 8
                        Case "Σεπτέμβριος"
                            MonthNumber = 9
                        Case "Οκτώβριος"
                            MonthNumber = 10
                        Case "Νοέμβριος"
                            MonthNumber = 11
                        Case "Δεκέμβριος"
                            MonthNumber = 12
                    End Select
                    ' A month label that is not in the list leaves MonthNumber at its previous
                    ' value. On the first pass that value is 0, the Date constructor throws, and
                    ' the Catch below ends the run.
                    Dim currentdate As New Date(CInt(yearData), MonthNumber, 1)
                    ' Both dates are set to the 1st, so only the month and year are compared.
                    Dim requireddate As New Date(invoicedateydate.Year, invoicedateydate.Month, 1)
                    If currentdate = requireddate Then
                        'This is the selected month and year, exit do
                        Exit Do
                    ElseIf currentdate > requireddate Then
                        'click the previous - back arrow
                        TheChromeDriver.FindElement(By.CssSelector("button.p-datepicker-prev-button")).Click()
                    Else
                        'click the next - forward arrow
                        TheChromeDriver.FindElement(By.CssSelector("button.p-datepicker-next-button")).Click()
                    End If
                    ' Gives the calendar time to redraw before its header is read again.
                    Threading.Thread.Sleep(300)
                Loop
                Dim dateSpan As String = $"span[data-date='{invoicedateymmdd}']"
                ' Picks the day only after the calendar shows the correct month, since the span
                ' exists only for visible days.
                TheChromeDriver.FindElement(By.CssSelector(dateSpan)).Click()
                If HeatInvoicesInfo.Item(indexMainInfo).IsKoinoxrista Then
                    'need to tick the appopriete option
                    Dim ticksharedbuilding As IWebElement = TheChromeDriver.FindElement(By.Name("sharedbuilding"))
                    ' A click toggles the box, so it is clicked only when it is not already
                    ' ticked.
                    If ticksharedbuilding.Selected = False Then
                        js.ExecuteScript("arguments[0].click();", ticksharedbuilding)
                    End If
                    ' Lets the shared-building fields appear before they are typed into.
                    Threading.Thread.Sleep(500)
                    TheChromeDriver.FindElement(By.Name("arepitagis2")).SendKeys(HeatInvoicesInfo.Item(indexMainInfo).KoinoxristaInvoice)
                    TheChromeDriver.FindElement(By.Name("afmekdoti2")).SendKeys(HeatInvoicesInfo.Item(indexMainInfo).KoinoxristaDiaxeiristisAFM)
                    TheChromeDriver.FindElement(By.Name("poso2")).SendKeys(HeatInvoicesInfo.Item(indexMainInfo).KoinoxristaMoney.ToString)
                End If

                'Return to the main form
                Dim fieldToClick As IWebElement = TheChromeDriver.FindElement(By.CssSelector("div.modal-footer button.btn.btn-info"))
                ' The dialog's save button is clicked through script. Selenium reports no error if
                ' it does nothing, so a failed save is not detected here.
                CType(TheChromeDriver, IJavaScriptExecutor).ExecuteScript("arguments[0].click();", fieldToClick)
                'wait some more time
                Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
                'loop will start again as far as there are more invoices to add..
            Catch ex As Exception
                TheChromeDriver.Quit()
                Me.Enabled = True
                Me.Cursor = Windows.Forms.Cursors.Default
                Activate()
                Focus()
                MsgBox("Πρόβλημα κατά την εισαγωγή των στοιχείων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Ξαναπροσπαθήστε")
                Exit Sub
            End Try
        Next
        'All papers have been entered
        If MsgBox("Θέλετε να χαρακτηρίσετε τα επιλεγένα παραστατικά ως υποβληθέντα;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.Yes Then
            ' The selection is still the one that was sent, because the list has not been refilled
            ' since the checks above.
            For index = 0 To Me.HeatInvoicesListView.SelectedItems.Count - 1
                Dim indexMainInfo As Integer = CInt(Me.HeatInvoicesListView.SelectedItems.Item(index).SubItems(TheIndexColumn).Text)
                HeatInvoicesInfo.Item(indexMainInfo).IsDone = True
            Next
            If MyTaxFriendModule.CommandsSettings_SaveOnExit = False Then ExportAll(False)
            'Refil listview
            FillHeatInvoicesListView()
        End If
        'Reenable ui
        Me.Enabled = True
        Me.Cursor = Windows.Forms.Cursors.Default
        Activate()
        Focus()
    End Sub

    Private Sub HeatInvoices_OpenAttachmentToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_OpenAttachmentToolStripButton.Click
        'Check if exactly one record is selected else exit
        If Me.HeatInvoicesListView.SelectedItems.Count = 0 Or Me.HeatInvoicesListView.SelectedItems.Count > 1 Then
            Exit Sub
        End If
        'Find record in main info file
        Dim heatinvoiceinfoIDX As Integer = CInt(Me.HeatInvoicesListView.SelectedItems.Item(0).SubItems(TheIndexColumn).Text)
        'Proceed only if attachment file is not empty
        If MyTaxFriendModule.HeatInvoicesInfo.Item(heatinvoiceinfoIDX).AttachmentFile = "" Then
            Exit Sub
        End If
        Try
            'Attempt to open file on explorer
            MyTaxFriendModule.OpenExternalLink(GetFullFilenameForHeatInvoiceFolder(MyTaxFriendModule.HeatInvoicesInfo.Item(heatinvoiceinfoIDX).AttachmentFile))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία")
        End Try
    End Sub

    Private Sub HeatInvoicesMenu_OpenAttachmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeatInvoicesMenu_OpenAttachmentToolStripMenuItem.Click
        HeatInvoices_OpenAttachmentToolStripButton.PerformClick()
    End Sub

    Private Sub HeatInvoices_RefreshNamesToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoices_RefreshNamesToolStripButton.Click
        'Names combobox
        With Me.HeatInvoices_SearchNameToolStripComboBox
            ' The name box is bound to UsersInfo and shows FullName. Clicking again rebinds it,
            ' which picks up any users added since the last load.
            .ComboBox.DataSource = MyTaxFriendModule.UsersInfo
            .ComboBox.DisplayMember = "FullName"
            ' Clears the selection so that binding does not start a name filter.
            .SelectedIndex = -1
        End With
    End Sub
End Class
