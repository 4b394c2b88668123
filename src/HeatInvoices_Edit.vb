' Runs a dialog that creates or edits one heat invoice record. ClearAll resets every field and
' reloads the supplier list from energy.txt. The user then picks a client, a supplier and the
' invoice details, plus the Koinoxrista amounts when that box is ticked. OK_Click checks these,
' builds a DataHeatInvoice and either appends it to HeatInvoicesInfo or replaces the entry at the
' index held in OK.Tag. The attachment path lives in a tool strip text box, and its TextChanged
' handler refreshes the preview and the alert icon. A "<@>" prefix marks a file the copy button
' has placed in the HeatInvoices subfolder.
Imports System.IO

Public Class HeatInvoices_Edit
    Private Sub HeatInvoiceInfo_IsKoinoxristaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_IsKoinoxristaCheckBox.CheckedChanged
        ' The Koinoxrista group is usable only while the box is ticked, and OK_Click also checks
        ' and stores those fields only in that case.
        HeatInvoiceInfo_KoinoxristaInfoGroupBox.Enabled = HeatInvoiceInfo_IsKoinoxristaCheckBox.Checked
    End Sub
    ''' <summary>
    ''' Καθαρίζει όλα τα πεδία της φόρμας.
    ''' </summary>
    Public Sub ClearAll()
        'Γενικά
        HeatInvoiceGeneral_YearComboBox.Text = ""
        HeatInvoiceGeneral_ClientAFMTextBox.Text = ""
        HeatInvoiceGeneral_ClientNameTextBox.Text = ""
        CompanyNameToolStripTextBox.Text = ""
        CompanyAFMToolStripTextBox.Text = ""

        HeatInvoiceInfo_InvoiceNumberTextBox.Text = ""
        HeatInvoiceInfo_InvoiceDateDateTimePicker.Value = Date.Now
        HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = 0

        HeatInvoiceInfo_IsKoinoxristaCheckBox.Checked = False
        HeatInvoiceInfo_KoinoxristaInvoiceTextBox.Text = ""
        HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.Text = ""
        HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Value = 0
        ' Setting Checked to False raises CheckedChanged only if the box was ticked, so the group
        ' is disabled directly here to cover the case where it was already unticked.
        HeatInvoiceInfo_KoinoxristaInfoGroupBox.Enabled = False

        HeatInvoiceInfo_IsDoneCheckBox.Checked = False

        HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = ""
        HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image = Nothing
        ' Dropping a file on the picture is allowed again after a reset, since the DragDrop
        ' handler is what fills the attachment box.
        HeatInvoiceInfo_InvoiceAttachmentPictureBox.AllowDrop = True

        HeatInvoiceInfo_InsideFolderAlertPictureBox.Visible = False
        HeatInvoiceInfo_InsideFolderAlertPictureBox.BackColor = Color.Transparent

        ' The supplier list is rebuilt on every reset, so edits made to energy.txt outside the
        ' form show up the next time the dialog is prepared.
        FillEnergyCompanies()
    End Sub
    ''' <summary>
    ''' Γεμίζει τη λίστα των εταιριών παροχής ενέργειας από το αρχείο energy.txt.
    ''' </summary>
    Private Sub FillEnergyCompanies()
        ' BeginUpdate is paired with EndUpdate on both exits, including the early return for a
        ' missing file, so the list never stays frozen.
        With CompaniesListView
            .BeginUpdate()
            ' Sorting is switched off while items are added so they go in unsorted, then the whole
            ' list is sorted once at the end by its first column.
            .Sorting = SortOrder.None
            .Items.Clear()
            Dim EnergyCompaniesFile As String = RealDirectoryPath() & "energy.txt"
            If Not IO.File.Exists(EnergyCompaniesFile) Then
                .EndUpdate()
                Exit Sub
            End If

            Dim lines() As String = IO.File.ReadAllLines(EnergyCompaniesFile)

            For Each theLine As String In lines
                ' Each line needs at least a name and a tax number separated by a comma, and
                ' fields after the second are ignored. For example, "Supplier A , 123456789" gives
                ' the item "Supplier A" with subitem "123456789", while a line without a comma is
                ' skipped.
                Dim ar() As String = theLine.Split(CChar(","))
                If ar.Length < 2 Then
                    Continue For
                End If
                Dim ls As New ListViewItem(ar(0).Trim)
                ls.SubItems.Add(ar(1).Trim)
                .Items.Add(ls)
            Next
            .Sorting = SortOrder.Ascending
            .Sort()
            .EndUpdate()
        End With
    End Sub

    Private Sub SetInsideFolderAlertPicture()
        With HeatInvoiceInfo_InsideFolderAlertPictureBox
            ' Only a leading "<@>" counts, which is the prefix the copy button writes for files in
            ' the internal folder.
            If HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text.StartsWith("<@>") Then
                .Visible = True
            Else
                .Visible = False
            End If
        End With
    End Sub

    Private Sub HeatInvoices_Edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With HeatInvoiceGeneral_YearComboBox
            .Items.Clear()
            Dim CurrentYear As Integer = Date.Now.Year
            ' Offers every year from 2020 up to the current one as Integer items.
            For i As Integer = 2020 To CurrentYear
                .Items.Add(i)
            Next
            ' If no item equals the value returned by GetHeatYear, nothing matches and no year is
            ' preselected.
            .SelectedItem = HeatInvoices.GetHeatYear
        End With
        With CompaniesListView
            ' Splits the list width 70/20 between name and tax number, so a 400-pixel list gets
            ' columns of 280 and 80, leaving 40 pixels unassigned.
            .Columns(0).Width = CInt(.Width * 0.7)
            .Columns(1).Width = CInt(.Width * 0.2)
        End With
    End Sub

    Private Sub HeatInvoiceGeneral_ClientNameButton_Click(sender As Object, e As EventArgs) Handles HeatInvoiceGeneral_ClientNameButton.Click
        Me.Cursor = Cursors.WaitCursor
        With SelectFromList
            .ClearAll()
            .Users_TabPage.Enabled = True
            ' Tab index 2 is the users tab enabled on the line above, and FillUsers("") is called
            ' before the dialog opens.
            .SelectTabControl.SelectedIndex = 2
            .FillUsers("")
            If .ShowDialog = DialogResult.OK Then
                ' The selected row's text is read as an integer index into UsersInfo, so both the
                ' tax number and the full name come from the same UsersInfo entry.
                HeatInvoiceGeneral_ClientAFMTextBox.Text = UsersInfo(CInt(.UsersListView.SelectedItems(0).Text)).AFM
                HeatInvoiceGeneral_ClientNameTextBox.Text = UsersInfo(CInt(.UsersListView.SelectedItems(0).Text)).FullName
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CompaniesListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CompaniesListView.SelectedIndexChanged
        With CompaniesListView
            ' Fields change only when exactly one row is selected. When the selection is cleared,
            ' for example when FillEnergyCompanies empties the list, the previously chosen company
            ' stays in the boxes.
            If .SelectedItems.Count = 1 Then
                CompanyNameToolStripTextBox.Text = .SelectedItems(0).Text
                CompanyAFMToolStripTextBox.Text = .SelectedItems(0).SubItems(1).Text
            End If
        End With
    End Sub

    Private Sub CompanyEditToolStripButton_Click(sender As Object, e As EventArgs) Handles CompanyEditToolStripButton.Click
        Dim EnergyCompaniesFile As String = RealDirectoryPath() & "energy.txt"
        If Not IO.File.Exists(EnergyCompaniesFile) Then
            ' An empty file is created and closed first, so there is always a file to open for
            ' editing.
            IO.File.Create(EnergyCompaniesFile).Close()
        End If
        OpenExternalLink(EnergyCompaniesFile)
        ' The message box blocks until the user confirms, and only then is the list reloaded from
        ' the edited file.
        MsgBox("Μόλις ολοκληρώσετε την επεξεργασία του αρχείου, πατήστε ΟΚ για ανανέωση της λίστας.", vbInformation, "Αναμονή")
        FillEnergyCompanies()
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click

        'Έλεγχος πεδίων
        If HeatInvoiceGeneral_YearComboBox.Text = "" Or HeatInvoiceGeneral_ClientNameTextBox.Text = "" Then
            MsgBox("Δεν έχετε συμπληρώσει κάποιο από τα γενικά στοιχεία.", vbCritical, "΅Ελλειπή στοιχεία")
            Exit Sub
        End If

        If CompanyNameToolStripTextBox.Text = "" Or CompanyAFMToolStripTextBox.Text = "" Then
            MsgBox("Δεν έχετε επιλέξει εταιρεία παροχής.", vbCritical, "΅Ελλειπή στοιχεία")
            Exit Sub
        End If

        If HeatInvoiceInfo_InvoiceNumberTextBox.Text = "" Or HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = 0 Then
            MsgBox("Δεν έχετε συμπληρώσει κάποιο από τα στοιχεία παραστατικού.", vbCritical, "΅Ελλειπή στοιχεία")
            Exit Sub
        End If

        If HeatInvoiceInfo_IsKoinoxristaCheckBox.Checked Then
            If HeatInvoiceInfo_KoinoxristaInvoiceTextBox.Text = "" Or
                HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Value = 0 Or
                HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.Text = "" Then
                MsgBox("Έχετε επιλέξει κοινόχρηστη δαπάνη αλλά δεν συμπληρώσατε τα απαιτούμενα πεδία.", vbCritical, "΅Ελλειπή στοιχεία")
                Exit Sub
            End If

            ' Equal amounts are also rejected. A total of 100 with an apartment amount of 100
            ' fails, while 100 with 40 passes.
            If HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value <= HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Value Then
                MsgBox("Το ποσό της συνολικής δαπάνης δεν μπορεί να είναι μικρότερο από τη δαπάνη διαμερίσματος.", vbCritical, "΅Λανθασμένα στοιχεία")
                Exit Sub
            End If
        End If

        ' ClearAll sets the picker to today, so an untouched date ends up here and the user must
        ' confirm it.
        If HeatInvoiceInfo_InvoiceDateDateTimePicker.Value.Date = Date.Now.Date Then
            If MsgBox("Επιλέξατε σημερινή ημερομηνία. Θέλετε να συνεχίσετε;", vbYesNo + vbQuestion, "΅Επιβεβαίωση") = vbNo Then
                Exit Sub
            End If
        End If

        Dim NewRecord As New DataHeatInvoice
        With NewRecord
            .Year = HeatInvoiceGeneral_YearComboBox.Text
            .ClientAFM = HeatInvoiceGeneral_ClientAFMTextBox.Text

            .InvoiceCompany = CompanyNameToolStripTextBox.Text
            .InvoiceAFM = CompanyAFMToolStripTextBox.Text

            .InvoiceNumber = HeatInvoiceInfo_InvoiceNumberTextBox.Text
            .InvoiceDate = HeatInvoiceInfo_InvoiceDateDateTimePicker.Value.Date
            .InvoiceMoney = HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value

            .IsKoinoxrista = HeatInvoiceInfo_IsKoinoxristaCheckBox.Checked
            ' When the box is unticked the Koinoxrista fields keep whatever the new
            ' DataHeatInvoice already holds, and any text left in those boxes is not saved.
            If HeatInvoiceInfo_IsKoinoxristaCheckBox.Checked Then
                .KoinoxristaInvoice = HeatInvoiceInfo_KoinoxristaInvoiceTextBox.Text
                .KoinoxristaDiaxeiristisAFM = HeatInvoiceInfo_KoinoxristaAFMDiaxeiristiTextBox.Text
                .KoinoxristaMoney = HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Value
            End If

            .IsDone = HeatInvoiceInfo_IsDoneCheckBox.Checked
            ' The text is stored as shown, including the "<@>" prefix for files in the internal
            ' folder.
            .AttachmentFile = HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text

        End With

        'Αποθήκευση στοιχεία
        If OK.Tag = "-1" Then
            HeatInvoicesInfo.Add(NewRecord)
        Else
            HeatInvoicesInfo(CInt(OK.Tag)) = NewRecord
        End If

        ' Data is written out immediately only when saving on exit is off.
        If Not CommandsSettings_SaveOnExit Then
            'Παράκαμψη αν έχει ενεργοποιηθεί η αποθήκευση στο κλείσιμο
            ExportAll(False)
        End If

        ' Setting DialogResult closes the modal dialog and reports success to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceMoneyNumericUpDown_Enter(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Enter
        With HeatInvoiceInfo_InvoiceMoneyNumericUpDown
            ' Selecting all of the text on entry means typing replaces the current amount instead
            ' of adding to it.
            .Select(0, .Text.Length)
        End With
    End Sub

    Private Sub HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown_Enter(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown.Enter
        With HeatInvoiceInfo_KoinoxristaDiamerismaMoneyNumericUpDown
            .Select(0, .Text.Length)
        End With
    End Sub

    Private Sub HeatInvoiceGeneral_ClientAFMTextBox_LostFocus(sender As Object, e As EventArgs) Handles HeatInvoiceGeneral_ClientAFMTextBox.LostFocus
        ' A result of -1 means no user has this tax number. The name is then cleared, so OK_Click
        ' refuses to save until a known tax number or a listed user is chosen.
        Dim IndexnUsers As Integer = GetUserIndexsbyAFM(HeatInvoiceGeneral_ClientAFMTextBox.Text)
        If Not IndexnUsers = -1 Then
            HeatInvoiceGeneral_ClientNameTextBox.Text = UsersInfo(IndexnUsers).FullName
        Else
            HeatInvoiceGeneral_ClientNameTextBox.Text = ""
        End If
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_InvoiceAttachment_BrowseToolStripButton.Click
        'Επιλέγει αρχείο από δίσκο και το τοποθετεί στο πλαίσιο του παραστατικού
        Using ofd As OpenFileDialog = New OpenFileDialog
            ofd.Title = "Επιλογή αρχείου"
            ofd.Filter = "Εικόνες και PDF|*.jpeg;*.jpg;*.gif;*.png;*.bmp;*.pdf|Όλα τα αρχεία|*.*"
            ofd.FilterIndex = 1
            ofd.CheckFileExists = True
            ofd.CheckPathExists = True
            ofd.Multiselect = False
            If ofd.ShowDialog = DialogResult.OK Then
                ' The text is set only when a file is accepted, and the TextChanged handler then
                ' loads the preview.
                HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = ofd.FileName
            End If
        End Using
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.Click
        'Αντιγράφει και αλλάζει τοποθεσία στο αρχείο που υπάρχει στο πλαίσιο του παραστατικού.
        With HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox
            If .Text.Contains("<@>") Then 'Έλεγχος αν το αρχείο υπάρχει ήδη στον εσωτερικό φάκελο
                MsgBox("Το αρχείο βρίσκεται ήδη στον εσωτερικό κατάλογο.", vbInformation, "Καμία ενέργεια")
                Exit Sub
            End If

            'Έλεγχος για ύπαρξη Αριθμού παραστατικού γιατί θα χρησιμοποιηθεί για μετονομασία του αρχείου
            If HeatInvoiceInfo_InvoiceNumberTextBox.Text = "" Then
                If MsgBox("Ο αριθμός παραστατικού είναι κενός. Το στοιχείο αυτό χρησιμοποιείται για την μετονομασία του αρχείου που θα αντιγραφεί. Θέλετε να συνεχίσετε;.", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbNo Then
                    Exit Sub
                End If
            End If

            Try
                Dim File_from As String = .Text
                If Not File.Exists(File_from) Then
                    MsgBox("Το αρχείο δεν βρέθηκε.", vbCritical + vbOKOnly, "Αρχείο δεν βρέθηκε")
                    Exit Sub
                End If
                Dim subDir As String = RealDirectoryPath() & "HeatInvoices"
                If Not My.Computer.FileSystem.DirectoryExists(subDir) Then
                    My.Computer.FileSystem.CreateDirectory(subDir)
                End If
                Dim FileName As String = IO.Path.GetFileName(File_from)
                ' The new name is year, underscore, invoice number and the original extension. For
                ' example, year 2024, invoice A15 and "scan.PDF" give "2024_A15.PDF".
                Dim ExtName As String = HeatInvoiceGeneral_YearComboBox.Text & "_" & HeatInvoiceInfo_InvoiceNumberTextBox.Text & IO.Path.GetExtension(File_from)
                Dim File_Destination As String = subDir & "\" & ExtName
                ' The third argument lets a file of the same name in the folder be overwritten.
                My.Computer.FileSystem.CopyFile(File_from, File_Destination, True)
                Dim res As DialogResult = MsgBox("Το αρχείο αντιγράφηκε επιτυχώς." & Environment.NewLine & Environment.NewLine & "Θέλετε να διαγραφεί το αρχικό αρχείο;", vbQuestion + vbYesNo, "Διαγραφή αρχικού")
                If res = Windows.Forms.DialogResult.Yes Then
                    My.Computer.FileSystem.DeleteFile(File_from)
                End If
                MsgBox("Η διαδικασία ολοκληρώθηκε.", vbInformation, "Επιτυχία")
                ' The box text is set last, after the copy and the optional delete, to the "<@>"
                ' form that marks an internal file.
                HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = "<@>" & ExtName
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Αποτυχία")
            End Try
        End With
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox_TextChanged(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.TextChanged
        'Φορτώνει προεπισκόπιση εικόνας παραστατικού δίπλα
        'αν το αρχείο είναι εικόνα ή pdf.
        With HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox
            ' An empty path clears the preview and the alert icon without calling
            ' GetFullFilenameForHeatInvoiceFolder.
            If .Text = "" Then
                HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image = Nothing
                SetInsideFolderAlertPicture()
                Exit Sub
            End If
            Try
                ' A blank resolved path or a missing file shows the generic icon instead of a
                ' preview.
                If String.IsNullOrWhiteSpace(HeatInvoices.GetFullFilenameForHeatInvoiceFolder(.Text)) Then
                    HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image = My.Resources.filetypes_other_64
                    SetInsideFolderAlertPicture()
                    Exit Sub
                End If
                If Not IO.File.Exists(HeatInvoices.GetFullFilenameForHeatInvoiceFolder(.Text)) Then
                    HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image = My.Resources.filetypes_other_64
                    SetInsideFolderAlertPicture()
                    Exit Sub
                End If
                ' The extension is compared in lower case, so ".JPG" and ".jpg" both load as
                ' images.
                Select Case IO.Path.GetExtension(HeatInvoices.GetFullFilenameForHeatInvoiceFolder(.Text)).ToLower
                    Case ".jpg", ".jpeg", ".png", ".gif", ".bmp"
                        Using imageFile As New FileStream(HeatInvoices.GetFullFilenameForHeatInvoiceFolder(.Text), FileMode.Open, FileAccess.Read)
                            Using loadedImage As Image = Image.FromStream(imageFile)
                                Dim previousImage As Image = HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image
                                ' Image.FromStream keeps reading from its stream for the life of the
                                ' image, so a new Bitmap copy is what stays in the PictureBox once the
                                ' Using block closes the file. Without it the preview could fail after the
                                ' stream closes.
                                HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image = New Bitmap(loadedImage)
                                ' The old preview is disposed only after the new one is in place,
                                ' so the PictureBox never holds a disposed image.
                                If previousImage IsNot Nothing Then previousImage.Dispose()
                            End Using
                        End Using
                    Case ".pdf"
                        HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image = My.Resources.filetypes_pdf_64
                    Case Else
                        HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image = My.Resources.filetypes_other_64
                End Select
            Catch ex As Exception
                ' Any failure while reading or decoding, such as a corrupt image, falls back to
                ' the generic icon.
                HeatInvoiceInfo_InvoiceAttachmentPictureBox.Image = My.Resources.filetypes_other_64
            End Try
        End With
        ' Every path through this handler updates the alert icon so it matches the current text.
        SetInsideFolderAlertPicture()
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachmentPictureBox_Click(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_InvoiceAttachmentPictureBox.Click
        If HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = String.Empty Then
            Exit Sub
        End If
        Try
            ' The box text is resolved through GetFullFilenameForHeatInvoiceFolder, so "<@>" names
            ' open from the internal folder.
            OpenExternalLink(HeatInvoices.GetFullFilenameForHeatInvoiceFolder(HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text))
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Αποτυχία")
        End Try
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_InvoiceAttachment_DeleteToolStripButton.Click
        ' Yes deletes the file and then clears the reference, No clears only the reference, and
        ' Cancel leaves everything unchanged.
        Dim Answer As MsgBoxResult = MsgBox("Θέλετε να διαγράψετε και το αρχείο παραστατικού από τον υπολογιστή σας;", vbQuestion + vbYesNoCancel, "Επιβεβαίωση")
        If Answer = MsgBoxResult.Cancel Then Exit Sub
        If Answer = MsgBoxResult.No Then
            HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = ""
        End If
        If Answer = MsgBoxResult.Yes Then
            Try
                ' If deleting fails, the exception skips the next line, so the reference stays in
                ' the box.
                My.Computer.FileSystem.DeleteFile(HeatInvoices.GetFullFilenameForHeatInvoiceFolder(HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text))
                HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = ""
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Αποτυχία")
            End Try
        End If
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachmentPictureBox_DragEnter(sender As Object, e As DragEventArgs) Handles HeatInvoiceInfo_InvoiceAttachmentPictureBox.DragEnter
        ' Only file drops get an effect, and any other dragged data shows as not droppable.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachmentPictureBox_DragDrop(sender As Object, e As DragEventArgs) Handles HeatInvoiceInfo_InvoiceAttachmentPictureBox.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim MyFiles() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' Only the first dropped file is kept. It is referenced where it lies and not copied
            ' into the internal folder.
            HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = MyFiles(0)
        End If
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton_Click(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_InvoiceAttachment_OpenExplorerToolStripButton.Click
        ' The /select switch opens the containing folder with the file highlighted, and the quotes
        ' keep paths with spaces intact.
        Process.Start(New ProcessStartInfo With {
            .FileName = "explorer.exe",
            .Arguments = "/select,""" & HeatInvoices.GetFullFilenameForHeatInvoiceFolder(HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text) & """",
            .UseShellExecute = True
        })
    End Sub

    Private Sub HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox_Click(sender As Object, e As EventArgs) Handles HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Click

    End Sub
End Class
