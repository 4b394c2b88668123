Public Class LoginForm

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub PasswordTextBox_GotFocus(sender As Object, e As EventArgs) Handles PasswordTextBox.GotFocus

        'Select all text on focus
        PasswordTextBox.SelectAll()

    End Sub

    Private Sub PasswordTextBox_TextChanged(sender As Object, e As EventArgs) Handles PasswordTextBox.TextChanged

        'Enable the OK button if a pass code is written
        If PasswordTextBox.TextLength = 0 Then
            OK.Enabled = False
        Else
            OK.Enabled = True
        End If

    End Sub

    Private Sub LoginForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Display a wait message.
        Wait.DisplayWait("start", False)

        'Clear the pass field
        PasswordTextBox.Clear()

        'Load disclaimer file
        AboutRichTextBox.LoadFile(RealDirectoryPath() & "disclaimer.rtf", RichTextBoxStreamType.RichText)

        'Import the common settings
        ImportSettings()

        'Check to see if the database exists
        'if exists, then update it from v.4.0.11
        'if not exists then display a message introducing MyTaxFriend 5...
        'ask the user if they want to copy the database from MyTaxFriend 4, and if yes perform it
        'create a new pass code
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf4.dat") Then

            'Database exists
            'Make the database update
            UpdateDatabaseProcedure()

            'Import all the data
            ImportAll()
            Wait.Close()

        Else

            'Database mtf4.dat does not exist.
            Wait.Close()

            'Delete up411.txt file
            Try
                If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "up411.txt") Then My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "up411.txt")
            Catch ex As Exception
                'Nothing
            End Try

            'Open tutorial in a browser
            OpenExternalLink("https://www.tutorial.example/getting-started/")

            'Ask to move the user detals from the MTF4
            Dim YesNo As MsgBoxResult
            YesNo = MsgBox("Θέλετε να μεταφέρετε το αρχείο χρηστών από το My Tax Friend 4 στη νέα έκδοση;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ερώτηση")
            If YesNo = MsgBoxResult.Yes Then CopyClientsFromMTF4Procedure()
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf4.dat") Then Exit Sub

            'Ask to set a pass code
            Dim Pass1, Pass2 As String
            Pass1 = InputBox("Παρακαλώ ορίστε κωδικό εισόδου. ΠΡΟΣΟΧΗ! αν ξεχάσετε τον κωδικό θα πρέπει να γίνει αρχικοποίηση της εφαρμογής και διαγραφή όλων των αποθηκευμένων χρηστών.", "Ορισμός κωδικού εισόδου")
            If Pass1 = "" Then End
            Pass2 = InputBox("Γράψτε ξανά τον κωδικό εισόδου.", "Ορισμός κωδικού εισόδου")
            If Pass1 <> Pass2 Then
                MsgBox("Οι δύο κωδικοί δε συμφωνούν. Η εφαρμογή θα τερματιστεί.", MsgBoxStyle.Critical, "Οι κωδικοί δεν ταιριάζουν")
                End
            End If

            'Encrypt the pass code
            IntroCodeCrypt = EncryptLog(Pass1)
            PassMePlease = IntroCodeCrypt

            'Export the data
            ExportAll(True)

            'Import all the data to check the readibility of the file mtf4.dat
            ImportAll()

        End If

    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK.Click

        'If the pass code is wrong, show a warning
        If DecryptLog(IntroCodeCrypt) <> PasswordTextBox.Text Then
            MsgBox("Ο κωδικός που γράψατε είναι λανθασμένος.", MsgBoxStyle.Critical, "Λανθασμένος κωδικός εισόδου")
            Exit Sub
        End If

        'Show the main window and close the login form
        Cursor = Cursors.WaitCursor
        MainWindow.Show()
        Me.Close()
        Cursor = Cursors.Default

    End Sub

    Private Sub ForgotPassLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ForgotPassLinkLabel.LinkClicked

        Dim ButRes As MsgBoxResult
        ButRes = MsgBox("Αν έχετε ξεχάσει τον κωδικό πρόσβασης θα γίνει αρχικοποίηση της εφαρμογής για λόγους ασφαλείας. ΟΛΑ τα στοιχεία χρηστών και οι κωδικοί πρόσβασης που έχετε αποθηκεύσει θα διαγραφούν και θα πρέπει να τα εισάγετε ξανά. Θέλετε να προχωρήσει η αρχικοποίηση της εφαρμογής;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση")

        If ButRes = MsgBoxResult.No Then Exit Sub

        'Delete the database file
        Try
            My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mtf4.dat")
            'The AADE special codes in the settings are encrypted with the forgotten pass code: delete them too
            CommandsSettings_AADEBI_Username = "" : CommandsSettings_AADEBI_Password = ""
            ExportSettings()
            MsgBox("Η διαδικασία ολοκληρώθηκε επιτυχώς. Θα γίνει επανεκκίνηση της εφαρμογής.", MsgBoxStyle.Information, "Επιτυχία")

            'Restart the program
            Cursor = Cursors.WaitCursor
            Application.Restart()
            Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία")
        End Try

    End Sub

    Private Sub UpdateDatabaseProcedure()

        'First check to see if a database version update file should be inspected
        'In that case all files must be pass decrypted from the PassMePleaseLOG, and the the PassMePlease is
        'ensured to be CLR (non encrypted)
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "up411.txt") Then

            'Readjust the dataset
            PassMePlease = PassMePleaseLog
            ImportAll()

            'Check the database version
            If DatabaseVersion = 1 Then

                'First we backup up the database
                AutoBackupProcedure()

                '****************************************************************************************************************
                'Database version 1 introduced encryption of all the client data
                'So we need to decrypt al variables
                If UsersInfo.Count > 0 Then
                    For i As Integer = 0 To UsersInfo.Count - 1
                        With UsersInfo.Item(i)
                            .Codes_AADE_Username = DecryptMe(.Codes_AADE_Username)
                            .Codes_AADE_Key = DecryptMe(.Codes_AADE_Key)
                            .Codes_AADE_Password = DecryptMe(.Codes_AADE_Password)
                            .Codes_Dimos_Key = DecryptMe(.Codes_Dimos_Key)
                            .Codes_Dimos_Password = DecryptMe(.Codes_Dimos_Password)
                            .Codes_Dimos_Username = DecryptMe(.Codes_Dimos_Username)
                            .Codes_Epimelitirio_Key = DecryptMe(.Codes_Epimelitirio_Key)
                            .Codes_Epimelitirio_Password = DecryptMe(.Codes_Epimelitirio_Password)
                            .Codes_Epimelitirio_Username = DecryptMe(.Codes_Epimelitirio_Username)
                            .Codes_Ermis_Key = DecryptMe(.Codes_Ermis_Key)
                            .Codes_Ermis_Password = DecryptMe(.Codes_Ermis_Password)
                            .Codes_Ermis_Username = DecryptMe(.Codes_Ermis_Username)
                            .Codes_GEMI_Key = DecryptMe(.Codes_GEMI_Key)
                            .Codes_GEMI_Password = DecryptMe(.Codes_GEMI_Password)
                            .Codes_GEMI_Username = DecryptMe(.Codes_GEMI_Username)
                            .Codes_IKA_Key = DecryptMe(.Codes_IKA_Key)
                            .Codes_IKA_Password = DecryptMe(.Codes_IKA_Password)
                            .Codes_IKA_Username = DecryptMe(.Codes_IKA_Username)
                            .Codes_KEAO_Key = DecryptMe(.Codes_KEAO_Key)
                            .Codes_KEAO_Key2 = DecryptMe(.Codes_KEAO_Key2)
                            .Codes_KEAO_Password = DecryptMe(.Codes_KEAO_Password)
                            .Codes_KEAO_Password2 = DecryptMe(.Codes_KEAO_Password2)
                            .Codes_KEAO_Tameio = DecryptMe(.Codes_KEAO_Tameio)
                            .Codes_KEAO_Tameio2 = DecryptMe(.Codes_KEAO_Tameio2)
                            .Codes_KEAO_Username = DecryptMe(.Codes_KEAO_Username)
                            .Codes_KEAO_Username2 = DecryptMe(.Codes_KEAO_Username2)
                            .Codes_OAED_Key = DecryptMe(.Codes_OAED_Key)
                            .Codes_OAED_Password = DecryptMe(.Codes_OAED_Password)
                            .Codes_OAED_Username = DecryptMe(.Codes_OAED_Username)
                            .Codes_OAEE_Key = DecryptMe(.Codes_OAEE_Key)
                            .Codes_OAEE_Password = DecryptMe(.Codes_OAEE_Password)
                            .Codes_OAEE_Username = DecryptMe(.Codes_OAEE_Username)
                        End With
                    Next

                    'Restore the pass decryption to the original password
                    PassMePlease = DecryptLog(IntroCodeCrypt)

                    'Reencrypt all variables
                    For i As Integer = 0 To UsersInfo.Count - 1
                        With UsersInfo.Item(i)
                            .Codes_AADE_Username = EncryptMe(.Codes_AADE_Username)
                            .Codes_AADE_Key = EncryptMe(.Codes_AADE_Key)
                            .Codes_AADE_Password = EncryptMe(.Codes_AADE_Password)
                            .Codes_Dimos_Key = EncryptMe(.Codes_Dimos_Key)
                            .Codes_Dimos_Password = EncryptMe(.Codes_Dimos_Password)
                            .Codes_Dimos_Username = EncryptMe(.Codes_Dimos_Username)
                            .Codes_Epimelitirio_Key = EncryptMe(.Codes_Epimelitirio_Key)
                            .Codes_Epimelitirio_Password = EncryptMe(.Codes_Epimelitirio_Password)
                            .Codes_Epimelitirio_Username = EncryptMe(.Codes_Epimelitirio_Username)
                            .Codes_Ermis_Key = EncryptMe(.Codes_Ermis_Key)
                            .Codes_Ermis_Password = EncryptMe(.Codes_Ermis_Password)
                            .Codes_Ermis_Username = EncryptMe(.Codes_Ermis_Username)
                            .Codes_GEMI_Key = EncryptMe(.Codes_GEMI_Key)
                            .Codes_GEMI_Password = EncryptMe(.Codes_GEMI_Password)
                            .Codes_GEMI_Username = EncryptMe(.Codes_GEMI_Username)
                            .Codes_IKA_Key = EncryptMe(.Codes_IKA_Key)
                            .Codes_IKA_Password = EncryptMe(.Codes_IKA_Password)
                            .Codes_IKA_Username = EncryptMe(.Codes_IKA_Username)
                            .Codes_KEAO_Key = EncryptMe(.Codes_KEAO_Key)
                            .Codes_KEAO_Key2 = EncryptMe(.Codes_KEAO_Key2)
                            .Codes_KEAO_Password = EncryptMe(.Codes_KEAO_Password)
                            .Codes_KEAO_Password2 = EncryptMe(.Codes_KEAO_Password2)
                            .Codes_KEAO_Tameio = EncryptMe(.Codes_KEAO_Tameio)
                            .Codes_KEAO_Tameio2 = EncryptMe(.Codes_KEAO_Tameio2)
                            .Codes_KEAO_Username = EncryptMe(.Codes_KEAO_Username)
                            .Codes_KEAO_Username2 = EncryptMe(.Codes_KEAO_Username2)
                            .Codes_OAED_Key = EncryptMe(.Codes_OAED_Key)
                            .Codes_OAED_Password = EncryptMe(.Codes_OAED_Password)
                            .Codes_OAED_Username = EncryptMe(.Codes_OAED_Username)
                            .Codes_OAEE_Key = EncryptMe(.Codes_OAEE_Key)
                            .Codes_OAEE_Password = EncryptMe(.Codes_OAEE_Password)
                            .Codes_OAEE_Username = EncryptMe(.Codes_OAEE_Username)
                        End With
                    Next

                    'Update the database version
                    DatabaseVersion = 2

                    'Export the data to file
                    ExportAll(True)

                End If
            End If

            'Restore the encryption...
            PassMePlease = ""

            'Delete up411.txt file
            My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "up411.txt")

        End If

    End Sub

    Private Sub CopyClientsFromMTF4Procedure()

        'An introductory message is issued
        Dim Choice As MsgBoxResult
        Choice = MsgBox("Με τη διαδικασία αυτή θα μεταφερθεί το αρχείο δεδομένων (στοιχεία χρηστών) στη νέα έκδοση. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση")
        If Choice = MsgBoxResult.No Then Exit Sub

        'Copy the mtf4.dat file from the c:\MyTaxFriend4 folder if exists
        'If does not exist ask to define path
        'Executes an restart of the program.
        Try
            My.Computer.FileSystem.CopyFile("c:\MyTaxFriend4\mtf4.dat", RealDirectoryPath() & "mtf4.dat", True)
            MsgBox("Η μεταφορά ολοκληρώθηκε επιτυχώς. Η εφαρμογή θα επανεκκινήσει.", MsgBoxStyle.Information, "Επιτυχία")
            Application.Restart()
        Catch ex As Exception
            Dim ButRes As MsgBoxResult
            ButRes = MsgBox("Το αρχείο δεδομένων δεν βρέθηκε. Παρακαλώ επιλέξτε τον κατάλογο στον οποίο είναι εγκατεσημένό το My Tax Friend 4.", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Μη εύρεση καταλόγου")
            If ButRes <> MsgBoxResult.Ok Then Exit Sub
            Dim OPF As New FolderBrowserDialog
            With OPF
                .Description = "Εντοπισμός καταλόγου My Tax Friend 4"
                .ShowNewFolderButton = False
            End With
            OPF.ShowDialog()
            If OPF.SelectedPath = "" Then Exit Sub

            Try
                My.Computer.FileSystem.CopyFile(OPF.SelectedPath & "\mtf4.dat", RealDirectoryPath() & "mtf4.dat", True)
                MsgBox("Η μεταφορά ολοκληρώθηκε επιτυχώς. Η εφαρμογή θα επανεκκινήσει.", MsgBoxStyle.Information, "Επιτυχία")
                Application.Restart()
            Catch ex1 As Exception
                MsgBox("Λάθος κατά την μεταφορά των δεδομένων (" & ex1.Message & "). Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Αδύνατη μεταφορά")
            End Try
        End Try

    End Sub

    Private Sub TransferMTF4DataToolStripButton_Click(sender As Object, e As EventArgs) Handles TransferMTF4DataToolStripButton.Click

        'Transfer the MTF4 database file
        CopyClientsFromMTF4Procedure()

    End Sub

    Private Sub ConvertDateToGRToolStripButton_Click(sender As Object, e As EventArgs) Handles ConvertDateToGRToolStripButton.Click

        'Introductory message for convertion of database from US to GR date coding
        Dim ButRes As MsgBoxResult
        ButRes = MsgBox("Αν έχετε μεταφέρει τη βάση δεδομένων από άλλον υπολογιστή με διαφορετική κωδικοποίηση ημερομηνιών και εμφανίζεται μήνυμα λάθους κατά το άνοιγμα της βάσης, προχωρήστε σε μετατροπή σε ελληνική κωδικοποίηση. Η διαδικασία αυτή χρειάζεται να γίνει μόνο μια φορά. Θέλετε να ξεκινήσετε την μετατροπή;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση")
        If ButRes = MsgBoxResult.No Then Exit Sub

        'Make backup
        Try
            My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "mtf4.dat", RealDirectoryPath() & "mtf4-olddate.dat", True)
        Catch ex As Exception
            ButRes = MsgBox("Δεν μπορεί να δημιουργηθεί αντίγραφο ασφαλείας της βάσης δεδομένων. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση ενέργειας")
            If ButRes = MsgBoxResult.No Then Exit Sub
        End Try

        'Make convertion
        DateConvertToGR = True
        Wait.Show()
        Wait.Refresh()
        ImportAll()
        ExportAll(True)
        Wait.Close()
        DateConvertToGR = False

        'Inform user
        MsgBox("Η διαδικασία ολοκληρώθηκε. Δημιουργήθηκε αντίγραφο ασφαλείας της βάσης δεδομένων στον κατάλογο της εφαρμογής.", MsgBoxStyle.Information, "Επιτυχής ενέργεια")

    End Sub

    Private Sub LoginShowPassButton_Click(sender As Object, e As EventArgs) Handles LoginShowPassButton.Click

        ShowPasswordStyleOrNot(PasswordTextBox)

    End Sub

    Private Sub ChangePassLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

        'Check to see if the existing password is wrote
        If PasswordTextBox.Text = "" Then
            MsgBox("Παρακαλώ γράψτε τον τρέχοντα κωδικό σας στο παραπάνω πλαίσιο.", MsgBoxStyle.Critical, "Κενό πεδίο")
            Exit Sub
        End If

        'So, it is not empty. Then check if it the existing password
        If DecryptLog(IntroCodeCrypt) <> PasswordTextBox.Text Then
            MsgBox("Ο τρέχων κωδικός που γράψατε είναι λανθασμένος.", MsgBoxStyle.Critical, "Λανθασμένος κωδικός εισόδου")
            Exit Sub
        End If

        'Give a new pass code...
        Dim Pass1, Pass2 As String
        Pass1 = InputBox("Παρακαλώ ορίστε νέο κωδικό εισόδου. ΠΡΟΣΟΧΗ! αν ξεχάσετε τον κωδικό θα πρέπει να γίνει αρχικοποίηση της εφαρμογής και διαγραφή όλων των αποθηκευμένων χρηστών.", "Ορισμός νέου κωδικού εισόδου")

        If Pass1 = "" Then Exit Sub
        If Pass1 = DecryptLog(IntroCodeCrypt) Then
            MsgBox("Δεν μπορείτε να δηλώσετε τον ίδιο κωδικό με τον τρέχοντα.", MsgBoxStyle.Critical, "Ίδιος κωδικός")
            Exit Sub
        End If

        'Ensure the same password set
        Pass2 = InputBox("Γράψτε ξανά τον νέο κωδικό εισόδου.", "Ορισμός νέου κωδικού εισόδου")
        If Pass1 <> Pass2 Then
            MsgBox("Οι δύο κωδικοί δε συμφωνούν.", MsgBoxStyle.Critical, "Οι κωδικοί δεν ταιριάζουν")
            Exit Sub
        End If

        'Change password and reencrypt database
        IntroCodeCrypt = EncryptLog(Pass1)
        PassMePlease = IntroCodeCrypt
        ExportAll(True)
        Application.Restart()

    End Sub
End Class
