' Handles the main form's Tools menu commands. Among them, it packs the services data, template
' and command files into one zip archive, and it opens the work-card and heat-invoice forms. It
' also launches recently used services once their preconditions pass. Several handlers read the
' shared ActiveUserInfo for the selected user, and the packing step reads files relative to
' RealDirectoryPath().
Imports System.IO
Imports System.IO.Compression

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Tools menu"


    Private Sub Tools_ExportDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_ExportDataToolStripMenuItem.Click

        ExportData.ShowDialog()

    End Sub

    'Etaireia - Tools Menu
    Private Sub AdminTools_CreateServicesUpdateFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_CreateServicesUpdateFileToolStripMenuItem.Click

        ' The archive is written beside the data it packs. ZipArchiveMode.Create refuses to open
        ' an existing file, so a leftover sp.zip from an earlier run makes the Open call fail and
        ' the failure lands in the Catch.
        Dim ZipFilename As String = "sp.zip"
        Dim ZipFileTargetPath As String = RealDirectoryPath()

        Me.Cursor = Cursors.WaitCursor

        Dim servicesFiles As New List(Of String)
        servicesFiles.Add(RealDirectoryPath() & "services.dat")
        servicesFiles.Add(RealDirectoryPath() & "services_new.dat")

        ' GetFiles lists only the top level of each folder, so files in subfolders are not packed.
        ' These calls run before the Try, so an exception here bypasses the message box below.
        Dim TemplatesFiles As String() = Directory.GetFiles(RealDirectoryPath() & "templates\")
        Dim ServicesCommandsFiles As String() = Directory.GetFiles(RealDirectoryPath() & "services\")

        Try
            Using archive As ZipArchive = ZipFile.Open(ZipFileTargetPath & ZipFilename, ZipArchiveMode.Create)

                'Add services datafiles in the root of the archive
                For Each fileToArchive As String In servicesFiles
                    ' Each data file goes into the archive root under its bare name. If either
                    ' file is missing, CreateEntryFromFile throws and the error is shown by the
                    ' Catch.
                    archive.CreateEntryFromFile(fileToArchive, Path.GetFileName(fileToArchive))
                Next

                'Add templates
                For Each TemplateFile As String In TemplatesFiles
                    ' The "templates\" prefix in the entry name recreates the folder inside the
                    ' archive, keeping the same layout as on disk.
                    archive.CreateEntryFromFile(TemplateFile, "templates\" & Path.GetFileName(TemplateFile))
                Next

                'Add services commands files
                For Each ServiceCommandFile As String In ServicesCommandsFiles
                    archive.CreateEntryFromFile(ServiceCommandFile, "services\" & Path.GetFileName(ServiceCommandFile))
                Next

            End Using

            MsgBox("Η δημιουργία του αρχείου αναβάθμισης υπηρεσιών ολοκληρώθηκε.", vbOKOnly + MsgBoxStyle.Information, "Επιτυχία")
            ' The "/select," argument opens Explorer with the new archive already highlighted. The
            ' quotes keep paths with spaces intact.
            System.Diagnostics.Process.Start("explorer.exe", "/select,""" & ZipFileTargetPath & ZipFilename & """")

        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + MsgBoxStyle.Critical, "Αποτυχία δημιουργίας αρχείου αναβάθμισης")
        End Try

        ' Runs after both the success path and the Catch, so the wait cursor is cleared either
        ' way.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The work-card service needs the employer's EFKA username. With it present, the form is shown
    ''' and its search is triggered at once, so results load without a further click.
    ''' </summary>
    Private Sub Tools_UserCheckKartaErgasiasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_UserCheckKartaErgasiasToolStripMenuItem.Click
        'Validation
        If ActiveUserInfo.Codes_IKA_Username = "" Then
            MsgBox("Για την υπηρεσία αυτή απαιτούνται κωδικοί ΕΦΚΑ εργοδότη.", vbOKOnly + MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        KartaErgasias.Show()
        KartaErgasias.Filter_SearchButton.PerformClick()
    End Sub

    Private Sub UserToolsMenu_CheckDCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserToolsMenu_CheckDCToolStripMenuItem.Click
        ' Reuses the Tools menu handler so both menus share the same validation.
        Tools_UserCheckKartaErgasiasToolStripMenuItem.PerformClick()
    End Sub

    Private Sub UsersActions_LastUsedToolStripMenuItem_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles UsersActions_LastUsedToolStripMenuItem.DropDownItemClicked
        If e.ClickedItem.Tag = "" Then Exit Sub
        ' The tag has the form "command" or "command|centre". For example, "abc|keao" splits into
        ' ("abc","keao") and passes through the command-file check, the control-centre password
        ' and then the KEAO check. A tag with no "|" skips the password steps, and so does a tag
        ' with two or more, since only a count of exactly 2 is examined.
        Dim TagContent As String() = Split(e.ClickedItem.Tag, "|")

        'Check if command file (service) exists
        If Not IsCommandsFileExists(TagContent(0)) Then
            MsgBox("Η υπηρεσία αυτή δεν είναι διαθέσιμη.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Δεν βρέθηκαν οδηγίες")
            Exit Sub
        End If

        'Check if control center service and get master pass
        If TagContent.Count = 2 Then
            If TagContent(1) <> "" Then
                If Not ServicesControlCenterPass(TagContent(1)) Then Exit Sub

                'Check if service needs kw-atomou settings
                If TagContent(1) = "keao" Then
                    If KEAOControlCenterPass() = False Then
                        Exit Sub
                    End If
                End If

            End If
        End If

        'Check if performing AMKA search
        If TagContent(0) = "Other_ExwAMKA" Then
            'Check if user has the necessary info
            If ActiveUserInfo.Eponimo = "" Or
            ActiveUserInfo.Onoma = "" Or
            ActiveUserInfo.OnomaPatera = "" Or
            ActiveUserInfo.OnomaMiteras = "" Then
                MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητα το ονοματεπώνυμο και το όνομα πατέρα και μητέρας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbOKOnly + MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
                Exit Sub
            End If

            ' 1 January 1900 acts as the "no birth date" value, so that exact date counts as
            ' missing.
            If ActiveUserInfo.HmerominiaGennisis = DateSerial(1900, 1, 1) Then
                MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητη η ημερομηνία γέννησης. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbOKOnly + MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
                Exit Sub
            End If
            If ActiveUserInfo.AFM = "" Then
                MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο ΑΦΜ. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbOKOnly + MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
                Exit Sub
            End If
            If ActiveUserInfo.IDNumber = "" Then
                MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο αριθμός ταυτότητας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", vbOKOnly + MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
                Exit Sub
            End If
        End If

        ' Reached only when every check above has passed; any failed check exits earlier.
        StartWebServicebyTag(TagContent(0))

    End Sub

    Private Sub Tools_UserHeatInvoicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_UserHeatInvoicesToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        With HeatInvoices
            ' The form is cleared before it is shown, so results from a previous opening do not
            ' linger while the list refills.
            .ClearAll()
            .Show()
            .FillHeatInvoicesListView()
        End With
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub UserToolsMenu_HeatInvoicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserToolsMenu_HeatInvoicesToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        With HeatInvoices
            .ClearAll()
            .Show()
            ' The active user's name is placed in the search box before the list is filled, so the
            ' fill runs with that name already set.
            .HeatInvoices_SearchNameToolStripComboBox.Text = ActiveUserInfo.FullName
            .FillHeatInvoicesListView()
        End With
        Me.Cursor = Cursors.Default
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
