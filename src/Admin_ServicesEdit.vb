Imports System.IO
Imports MyTaxFriend5.MyTaxFriendModule
Imports System.Text

''' <summary>
''' Edits the services list in memory. Nothing reaches disk until Save is pressed.
''' </summary>
Public Class Admin_ServicesEdit
    Private Sub Admin_ServicesEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Column widths are set before the items load.
        ResizeColumns()

        LoadServicesFromXML()


    End Sub

    Private Sub ResizeColumns()
        With ServicesListView
            ' Widths are fractions of the list's width at load time and add up to 90%. For a width
            ' of 789, column 0 gets 39 and column 5 gets 158. They are not recalculated when the
            ' form resizes.
            .Columns(0).Width = .Width * 0.05
            .Columns(1).Width = .Width * 0.15
            .Columns(2).Width = .Width * 0.1
            .Columns(3).Width = .Width * 0.05
            .Columns(4).Width = .Width * 0.15
            .Columns(5).Width = .Width * 0.2
            .Columns(6).Width = .Width * 0.1
            .Columns(7).Width = .Width * 0.1
        End With
    End Sub
    Private Sub DisplayTotals()
        'υπολογίζει το πλήθος των εγγραφών του πίνακα και το εκθέτει στο αντίστοιχο πεδίο
        Dim i As Integer = ServicesListView.Items.Count
        ' Entries whose title column (SubItems(4)) is exactly "-" are not counted. With 10 items,
        ' two of them titled "-", the label reads "8 υπηρεσίες".
        If i > 0 Then
            'Για κάθε εγγραφή μέχρι το πέρας του πίνακα
            For j As Integer = 0 To ServicesListView.Items.Count - 1
                'Αν έχει κενό πλαίσιο τίτλου
                If ServicesListView.Items(j).SubItems(4).Text = "-" Then
                    'μειώνουμε το σύνολο των υπηρεσιών
                    i -= 1
                End If
            Next
        End If
        With TotalServicesToolStripStatusLabel
            ' Exactly 1 takes the singular form. 0 and every other count take the plural.
            If i = 1 Then
                .Text = i & " υπηρεσία"
            Else
                .Text = i & " υπηρεσίες"
            End If
        End With

    End Sub

    Private Sub LoadServices()
        ' *************************************************************************************************
        ' Διαδικασία που διαβάζει τις υπηρεσίες από το αρχείο υπηρεσιών services.dat και τις φορτώνει στον listview.
        ' Παράμετροι:  καμία
        ' *************************************************************************************************
        'Αν το αρχείο των υπηρεσιών (services.dat) δεν υπάρχει, βγε
        If Not My.Computer.FileSystem.FileExists(RealDirectoryPath() & "services.dat") Then Exit Sub
        'διαγράφει όλα τα στοιχεία του listview
        With ServicesListView
            .BeginUpdate()
            .Sorting = SortOrder.None
            .Sort()
            .Items.Clear()
            'Ανοίγει το αρχείο υπηρεσιών
            Dim lines() As String = File.ReadAllLines(RealDirectoryPath() & "services.dat", System.Text.Encoding.Default)
            For Each line As String In lines
                'Η γραμμή έχει δομή της μορφής Γ1|Γ2|Γ3|Γ4|Γ5|Γ6|Γ7|Γ8
                'όπου Γ1, Γ2, Γ3, Γ4, Γ5, Γ6, Γ7 και Γ8 οι τιμές των στηλών της πρωτεύουσας όψης
                Dim psfCols() As String
                psfCols = Split(line, "|")
                ' Only lines with exactly 8 "|"-separated fields that do not start with "=" are
                ' loaded. Any other line is skipped without a message.
                If psfCols.Count = 8 And Not line.StartsWith("=") Then
                    'ενημερώνει τις στήλες της πρωτεύουσας όψης για τα στοιχεία της υπηρεσίας αυτής.
                    .Items.Add(psfCols(0))
                    .Items(.Items.Count - 1).SubItems.Add(psfCols(1))
                    .Items(.Items.Count - 1).SubItems.Add(psfCols(2))
                    .Items(.Items.Count - 1).SubItems.Add(psfCols(3))
                    .Items(.Items.Count - 1).SubItems.Add(psfCols(4))
                    .Items(.Items.Count - 1).SubItems.Add(psfCols(5))
                    .Items(.Items.Count - 1).SubItems.Add(psfCols(6))
                    .Items(.Items.Count - 1).SubItems.Add(psfCols(7))
                End If
            Next
            .EndUpdate()
        End With
        ' Φόρτωσε το πεδίο με το σύνολο των υπηρεσιών
        DisplayTotals()
    End Sub

    Public Sub LoadServicesFromXML()
        ' *************************************************************************************************
        ' Διαδικασία που φορτώνει τις υπηρεσίες από το αρχείο services_new.dat
        ' Τελευτ. ενημ.:  2019121200
        ' Παράμετροι:  (καμία)
        ' *************************************************************************************************
        ' Αν το αρχείο των υπηρεσιών υπάρχει
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "services_new.dat") = True Then
            ' 1. Ανανεώνει το κύριο πεδίο με τα στοιχεία του αρχείου υπηρεσιών
            Dim myXmlReader As Xml.XmlReader
            With ServicesListView
                'διαγράφει όλα τα στοιχεία του
                .BeginUpdate()
                ' Sorting is set to None so the items stay in file order. That order is what gets
                ' saved and what the menu shows.
                .Sorting = SortOrder.None
                .Sort()
                .Items.Clear()
                ' XmlResolver is set to Nothing so the reader resolves no external resources named
                ' in the file.
                myXmlReader = New Xml.XmlTextReader(RealDirectoryPath() & "services_new.dat") With {.XmlResolver = Nothing}
                Try
                ' Επανάληψη μέχρι να τελειώσουν όλοι οι κόμβοι.
                Do While myXmlReader.Read()
                    ' Select case το είδος του κόμβου.
                    Select Case myXmlReader.NodeType
                        Case Xml.XmlNodeType.Element
                            ' Αν είναι <Service ...>
                            Select Case myXmlReader.Name
                                ' Any element named Service that has attributes becomes one row,
                                ' whatever its depth. Elements without attributes are skipped.
                                Case "Service"

                                    ' Διάβασε την ομάδα, το όνομα και τα υπόλοιπα χαρακτηριστικά
                                    'και τοποθέτησέ τα στον πίνακα.
                                    If myXmlReader.AttributeCount > 0 Then
                                        Dim mSvcs As New DataServices
                                        'Διάβασε την ομάδα
                                        myXmlReader.MoveToAttribute("Group")
                                        ' The attributes are read in the same order as the list
                                        ' columns 0 to 7 and as SaveServicesToXML writes them.
                                        ' SubItems are positional, so all three must change
                                        ' together.
                                        .Items.Add(myXmlReader.Value)
                                        ' Διάβασε το όνομα.
                                        myXmlReader.MoveToAttribute("Name")
                                        .Items(.Items.Count - 1).SubItems.Add(myXmlReader.Value)
                                        myXmlReader.MoveToAttribute("Tag")
                                        .Items(.Items.Count - 1).SubItems.Add(myXmlReader.Value)
                                        myXmlReader.MoveToAttribute("Required")
                                        .Items(.Items.Count - 1).SubItems.Add(myXmlReader.Value)
                                        myXmlReader.MoveToAttribute("Text")
                                        .Items(.Items.Count - 1).SubItems.Add(myXmlReader.Value)
                                        myXmlReader.MoveToAttribute("Tooltip")
                                        .Items(.Items.Count - 1).SubItems.Add(myXmlReader.Value)
                                        ' Διάβασε το URL της υπηρεσίας.
                                        myXmlReader.MoveToAttribute("URL")
                                        .Items(.Items.Count - 1).SubItems.Add(myXmlReader.Value)
                                        ' Διάβασε το URL βοήθειας.
                                        myXmlReader.MoveToAttribute("HelpURL")
                                        .Items(.Items.Count - 1).SubItems.Add(myXmlReader.Value)
                                    End If
                            End Select
                    End Select
                Loop
                Finally
                myXmlReader.Close()
                .EndUpdate()
                End Try
            End With
        End If
        ' 2. Φόρτωσε το πεδίο με το σύνολο των υπηρεσιών
        DisplayTotals()
    End Sub

    Private Sub FillServiceDetails(isnew As Boolean, Optional copyit As Boolean = False)
        ' Ετοιμάζει το DataGrid που περιέχει τα στοιχεία της νέας ή επεξεργαζόμενης υπηρεσίας.
        ' Παράμετροι:
        ' isnew: Αν η υπηρεσία είναι νέα ή επεξεργαζόμενη
        ' copyit: Αν αντιγράφεται η υπηρεσία ή όχι

        ' Αν είναι νέα
        If isnew Then
            ' Γέμισε τον πίνακα με τα στοιχεία
            With ServicesDetailsDataGridView
                .Rows.Clear()
                ' Γέμισε τον πίνακα με τα στοιχεία
                For k = 0 To 7
                    ' Grid rows 0 to 7 match list columns 0 to 7, and each row is labelled with
                    ' its column header. WriteServiceDetails reads the values back by these row
                    ' numbers.
                    .Rows.Add(New String() {ServicesListView.Columns.Item(k).Text, ""})
                Next
            End With
            ' Κάντο να είναι για προσθήκη
            ServiceDetails_OKToolStripButton.Tag = -1
            ServiceDetails_OKToolStripButton.Image = My.Resources.add16
            ServiceDetails_OKToolStripButton.ToolTipText = "Προσθήκη υπηρεσίας"
            'Αλλιώς πρόκειται για επεξεργαζόμενη υπηρεσία
        Else
            ' Γέμισε τον πίνακα με τα στοιχεία
            With ServicesDetailsDataGridView
                .Rows.Clear()
                ' Needs a selected item. The callers check SelectedItems before calling.
                For k = 0 To 7
                    .Rows.Add(New String() {ServicesListView.Columns.Item(k).Text, ServicesListView.SelectedItems(0).SubItems.Item(k).Text})
                Next
            End With
            If copyit Then
                ' A copy fills the grid from the selected item but sets Tag to -1, so OK inserts a
                ' new item and leaves the original as it is.
                ServiceDetails_OKToolStripButton.Tag = -1
                ServiceDetails_OKToolStripButton.Image = My.Resources.add16
                ServiceDetails_OKToolStripButton.ToolTipText = "Προσθήκη υπηρεσίας"
            Else
                ' Tag keeps the item's index from when the details were opened, and the grid's Tag
                ' keeps the item itself. WriteServiceDetails later writes to that item.
                ServiceDetails_OKToolStripButton.Tag = ServicesListView.SelectedItems(0).Index
                ServicesDetailsDataGridView.Tag = ServicesListView.SelectedItems(0)
                ServiceDetails_OKToolStripButton.Image = My.Resources.ok16
                ServiceDetails_OKToolStripButton.ToolTipText = "Αποθήκευση υπηρεσίας"
            End If
        End If
    End Sub
    Private Sub WriteServiceDetails()
        ' Γράφει τα στοιχεία της νέας ή επεξεργαζόμενης υπηρεσίας.
        If ServiceDetails_OKToolStripButton.Tag = -1 Then
            ' Αν ζητήθηκε προσθήκη
            ' Πάρε τη σειρά που θα προστεθεί
            Dim addAtRowText As String = InputBox("Σε ποια σειρά θέλετε να προστεθεί (0 για προσθήκη στο τέλος);", "Σειρά προσθήκηης", "0")
            Dim addAtRow As Integer
            If Not Integer.TryParse(addAtRowText, addAtRow) Then Exit Sub
            ' Αν η σειρά 0 ή εκτός ορίων γραμμών, τότε πρόσθεσε στο τέλος
            If addAtRow <= 0 OrElse addAtRow > ServicesListView.Items.Count Then
                With ServicesListView.Items.Add(ServicesDetailsDataGridView.Rows(0).Cells(1).Value)
                    ' Appending "" turns an empty cell (Nothing) into an empty string.
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(1).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(2).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(3).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(4).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(5).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(6).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(7).Cells(1).Value & "")
                    .EnsureVisible()
                End With
            Else
                'Αλλιώς, πρόσθεσε στη συγκεκριμένη θέση
                With ServicesListView.Items.Insert(addAtRow, ServicesDetailsDataGridView.Rows(0).Cells(1).Value)
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(1).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(2).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(3).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(4).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(5).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(6).Cells(1).Value & "")
                    .SubItems.Add(ServicesDetailsDataGridView.Rows(7).Cells(1).Value & "")
                    .EnsureVisible()
                End With
            End If
        Else
            ' Διαφορετικά πρόκειται για αποθήκευση της επεξεργαζόμενης υπηρεσίας
            Dim editedItem As ListViewItem = TryCast(ServicesDetailsDataGridView.Tag, ListViewItem)
            If editedItem Is Nothing OrElse editedItem.ListView Is Nothing Then Exit Sub
            With editedItem
                .Text = ServicesDetailsDataGridView.Rows(0).Cells(1).Value
                .SubItems(1).Text = ServicesDetailsDataGridView.Rows(1).Cells(1).Value
                .SubItems(2).Text = ServicesDetailsDataGridView.Rows(2).Cells(1).Value
                .SubItems(3).Text = ServicesDetailsDataGridView.Rows(3).Cells(1).Value
                .SubItems(4).Text = ServicesDetailsDataGridView.Rows(4).Cells(1).Value
                .SubItems(5).Text = ServicesDetailsDataGridView.Rows(5).Cells(1).Value
                .SubItems(6).Text = ServicesDetailsDataGridView.Rows(6).Cells(1).Value
                .SubItems(7).Text = ServicesDetailsDataGridView.Rows(7).Cells(1).Value
                .EnsureVisible()
            End With
        End If
        ' Ενημέρωσε τον αριθμό εγγραφών
        DisplayTotals()
    End Sub

    Private Sub SaveServices()
        ' ***************************************************************************************************************************************
        ' Διαδικασία που αποθηκεύει τις αλλαγές στη λίστα των υπηρεσιών στο αρχείο υπηρεσιών.
        '
        ' ***************************************************************************************************************************************
        Dim tmpText1 As String
        ' Άνοιξε το αρχείο για έξοδο
        FileOpen(1, RealDirectoryPath() & "servicestemp.dat", OpenMode.Output)

        tmpText1 = ""
        For i = 0 To ServicesListView.Items.Count - 1
            ' Αρχικοποίησε το tmpText1: Ομάδα
            tmpText1 = ServicesListView.Items(i).Text
            ' Συμπλήρωσε τις υπόλοιπες στήλες
            For k = 1 To 7
                ' Fields are joined with "|" in column order. A value that contains "|" produces
                ' more than 8 fields, and LoadServices then skips that line.
                tmpText1 = tmpText1 & "|" & ServicesListView.Items(i).SubItems(k).Text
            Next
            ' Και γράψε στο αρχείο
            PrintLine(1, tmpText1)
        Next

        FileClose(1)    ' Κλείσε το αρχείο

        ' Μετακίνησε το προσωρινό αρχείο στο αρχείο υπηρεσιών
        Try
            ' The whole file is written to servicestemp.dat before it replaces services.dat, so
            ' services.dat is never partly written.
            My.Computer.FileSystem.MoveFile(RealDirectoryPath() & "servicestemp.dat", RealDirectoryPath() & "services.dat", True)
            MsgBox("Αποθήκευση υπηρεσιών ολοκληρώθηκε.", vbInformation, "Επιτυχία")
        Catch ex As Exception
            ' Τυχόν λάθη
            MsgBox(ex.Message, vbCritical, "Error")
        End Try

    End Sub

    Private Sub SaveServicesToXML()
        Dim myXmlTextWriter As Xml.XmlTextWriter
        Dim myItem As ListViewItem
        ' *************************************************************************************************
        ' Διαδικασία που αποθηκεύει τις υπηρεσίες από την οθόνη στο αρχείο υπηρεσιών services_new.dat.
        '
        ' Ημερ/νία τελευτ. ενημ.: 2019111700
        '
        ' Παράμετροι:
        ' *************************************************************************************************
        ' Οθόνη: ServicesListview
        If ServicesListView.Items.Count = 0 Then Exit Sub

        ' Απόπειρα δημιουργίας του αρχείου υπηρεσιών XML
        Try

            ' UnicodeEncoding writes UTF-16 little-endian with a byte-order mark.
            Dim myUnicodeEncoding = New UnicodeEncoding
            ' The XML is written to services.tmp first. If writing fails, services_new.dat is left
            ' unchanged, because the copy over it happens only after the writer has closed.
            myXmlTextWriter = New Xml.XmlTextWriter(RealDirectoryPath() & "services.tmp", myUnicodeEncoding)
            ' Αρχικοποίησε την εγγραφή XML
            'τις παραμέτρους του αρχείου,
            myXmlTextWriter.Formatting = Xml.Formatting.Indented
            myXmlTextWriter.Indentation = 3
            ' και το ρίζικο στοιχείο
            myXmlTextWriter.WriteStartDocument()
            myXmlTextWriter.WriteStartElement("MyTaxFriend5Services")
            ' Επανέλαβε για όλες τι υπηρεσίες
            For i = 0 To ServicesListView.Items.Count - 1
                myItem = ServicesListView.Items.Item(i)
                myXmlTextWriter.WriteStartElement("Service")
                'Γράψε την ομάδα
                myXmlTextWriter.WriteAttributeString("Group", myItem.Text)
                myXmlTextWriter.WriteAttributeString("Name", myItem.SubItems(1).Text)
                myXmlTextWriter.WriteAttributeString("Tag", myItem.SubItems(2).Text)
                myXmlTextWriter.WriteAttributeString("Required", myItem.SubItems(3).Text)
                myXmlTextWriter.WriteAttributeString("Text", myItem.SubItems(4).Text)
                myXmlTextWriter.WriteAttributeString("Tooltip", myItem.SubItems(5).Text)
                myXmlTextWriter.WriteAttributeString("URL", myItem.SubItems(6).Text)
                myXmlTextWriter.WriteAttributeString("HelpURL", myItem.SubItems(7).Text)
                myXmlTextWriter.WriteEndElement()

                myItem = Nothing
            Next i

            ' Κλείσε το αρχείο
            myXmlTextWriter.Close()

            ' Αντέγραψε το αρχείο υπηρεσιών
            Try
                ' CopyFile overwrites services_new.dat, and the temporary file is deleted only
                ' after the copy succeeds.
                My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "services.tmp", RealDirectoryPath() & "services_new.dat", True)
                My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "services.tmp")
            Catch ex As Exception
                ' Τυχόν λάθη
                MsgBox("Πρόβλημα στην μετονομασία του αρχείου υπηρεσιών." & vbCrLf & vbCrLf & ex.Message, vbCritical, "Λάθος")
            End Try

        Catch ex As Exception
            ' Υπήρξε πρόβλημα στην αποθήκευση του αρχείου. Ενημέρωσε το χρήστη
            Try
                ' Errors while deleting the temporary file are ignored, so the message shows the
                ' original save error.
                My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "services.tmp")
            Catch ex2 As Exception

            End Try

            ' Εμφάνισε το μήνυμα αποτυχίας
            MsgBox("Το αρχείο υπηρεσιών δεν αποθηκεύτηκε." & vbNewLine & vbNewLine & ex.Message, vbCritical, "Αρχείο δεν αποθηκεύτηκε")
        End Try


    End Sub

    Private Sub Services_EditToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_EditToolStripButton.Click
        ' Επεξεργάζεται την επιλεγμένη υπηρεσία
        If ServicesListView.SelectedItems.Count > 0 Then
            FillServiceDetails(isnew:=False)
        End If
    End Sub

    Private Sub Services_AddToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_AddToolStripButton.Click
        ' Προσθέτει νέα υπηρεσία
        FillServiceDetails(isnew:=True)
    End Sub

    Private Sub ServiceDetails_OKToolStripButton_Click(sender As Object, e As EventArgs) Handles ServiceDetails_OKToolStripButton.Click
        ' Εφαρμόζει αλλαγές στη νέα ή επεξεργαζόμενη υπηρεσία.
        If ServicesDetailsDataGridView.Rows.Count < 8 Then Exit Sub
        WriteServiceDetails()
        ' The grid is cleared after writing, so the next add or edit starts again from
        ' FillServiceDetails.
        ServicesDetailsDataGridView.Rows.Clear()

    End Sub

    Private Sub Services_MoveUpToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_MoveUpToolStripButton.Click
        ' Μετακινεί την επιλεγμένη εγγραφή προς τα πάνω
        ListsActions_MoveUp(ServicesListView)
    End Sub

    Private Sub Services_MoveDownToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_MoveDownToolStripButton.Click
        ' Μετακινεί την επιλεγμένη εγγραφή προς τα κάτω
        ListsActions_MoveDown(ServicesListView)

    End Sub

    Private Sub Services_CopyToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_CopyToolStripButton.Click
        ' Αντιγράφει την επιλεγμένη υπηρεσία
        If ServicesListView.SelectedItems.Count > 0 Then
            FillServiceDetails(isnew:=False, copyit:=True)
        End If

    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        ' Αποθηκεύει τις υπηρεσίες στο αρχείο υπηρεσιών
        SaveServicesToXML()
        ' The main window rebuilds its services menu whether or not the save above succeeded.
        MainWindow.CreateServicesMenu()
    End Sub

    Private Sub Services_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_DeleteToolStripButton.Click
        ' Διαγράφει την επιλεγμένη υπηρεσία
        If ServicesListView.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("Θέλετε να διαγράψετε την υπηρεσία αυτή;", vbQuestion + vbYesNo, "Επιβεβαίωση χρήστη") = MsgBoxResult.No Then Exit Sub
        Try
            'delete list item from services listview
            ServicesListView.Items.Remove(ServicesListView.SelectedItems.Item(0))
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Αποτυχία")
        End Try
        ' Ενημέρωσε το πλήθος των υπηρεσιών
        DisplayTotals()
    End Sub

    Private Sub ServicesListView_DoubleClick(sender As Object, e As EventArgs) Handles ServicesListView.DoubleClick
        ' Goes through the Edit button, so its selection check also applies to double-clicks.
        Services_EditToolStripButton.PerformClick()
    End Sub

    Private Sub Services_OpenToTestBrowseroolStripButton_Click(sender As Object, e As EventArgs) Handles Services_OpenToTestBrowseroolStripButton.Click
        ' Ανοίγει την επιλεγμένη υπηρεσία στον browser των δοκιμών
        Try
            'Show the test browser window
            Admin_TestBrowser.Show()
            'navigate to the page of the service at the test browser
            Admin_TestBrowser.TestingGeckoWebBrowser.Navigate(ServicesListView.SelectedItems(0).SubItems(6).Text)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Πρόβλημα στο άνοιγμα του συνδέσμου")
        End Try

    End Sub

    Private Sub Services_OpenExternalToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_OpenExternalToolStripButton.Click
        If ServicesListView.SelectedItems.Count = 0 Then Exit Sub
        ' Column 6 holds the service URL.
        OpenExternalLink(ServicesListView.SelectedItems(0).SubItems(6).Text)
    End Sub

    Private Sub Services_CreateLogLineToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_CreateLogLineToolStripButton.Click
        With ServicesListView
            'check for listview selected items
            If .SelectedItems.Count = 0 Then Exit Sub
            Dim tmpContable As String = InputBox("Τι αλλαγή έγινε στην υπηρεσία;" & vbNewLine & vbNewLine & "1=Προσθήκη" & vbNewLine & "2=Μεταβολή" & vbNewLine & "0=Διαγραφή")
            'αν ο χρήστης πατήσει ακύρωση, βγε
            If tmpContable = "" Then Exit Sub
            'αν δεν βάλει το 0,1 ή 2 σαν αποτέλεσμα, βγε
            Dim changeType As Byte
            If Not Byte.TryParse(tmpContable, changeType) OrElse changeType > 2 Then Exit Sub
            'Δημιουργήσε την αντίστοιχη γραμμή στο αρχείο καταγραφής:
            '1. Φορέας: το Text του επιλεγμένου στοιχείου
            '2. Τίτλος: Στήλη 4 του επιλεγμένου στοιχείου
            AddtoServicesLogFile(.SelectedItems(0).Text, .SelectedItems(0).SubItems(4).Text, CByte(tmpContable))
            MsgBox("Η αλλαγή εγγράφηκε στο αρχείο καταγραφής.", vbInformation, "Επιτυχία")

        End With

    End Sub

    Private Sub Services_ShowLogFileToolStripButton_Click(sender As Object, e As EventArgs) Handles Services_ShowLogFileToolStripButton.Click
        Cursor = Cursors.WaitCursor
        Try
            ' The log file is services\0.mco under RealDirectoryPath.
            Process.Start("notepad.exe", RealDirectoryPath() & "services\0.mco")
        Catch ex As Exception
            MsgBox("Λάθος κατά το άνοιγμα του αρχείου." & vbNewLine & vbNewLine & ex.Message, vbCritical, "Αποτυχία")
        End Try
        ' The cursor is reset after the Try block, so it is restored even when Notepad fails to
        ' start.
        Cursor = Cursors.Default
    End Sub

    Private Sub ServicesListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ServicesListView.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared. The exit keeps the last
        ' index on display, and that index is zero-based.
        If ServicesListView.SelectedItems.Count = 0 Then Exit Sub
        SelectedServiceIndexToolStripStatusLabel.Text = "Επιλεγμένη εγγραφή: " & ServicesListView.SelectedItems(0).Index
    End Sub

    Private Sub ServiceDetails_CopyLockerToolStripButton_Click(sender As Object, e As EventArgs) Handles ServiceDetails_CopyLockerToolStripButton.Click
        ' Puts the lock character on the clipboard so it can be pasted into a value cell.
        Clipboard.SetText("🔒")
    End Sub
End Class
