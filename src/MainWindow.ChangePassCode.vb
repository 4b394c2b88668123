Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports System.ServiceModel.Channels
Imports iText.Forms
Imports iText.Kernel.Pdf
Imports ClosedXML.Excel
Imports System.Security.Cryptography
Imports System.Security
Imports Gecko
Imports Gecko.Cookie
Imports Gecko.DOM

Partial Public Class MainWindow
    Inherits Form

    Private Async Sub SettingsAndSystem_ChangePassToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsAndSystem_ChangePassToolStripMenuItem.Click

        Dim codeinput As String
        Dim codefirst As String
        Dim codesecond As String

        'Προσωρινή προτροπή
        codeinput = InputBox("Συμπληρώστε τον τρέχοντα κωδικό εισόδου.", "Παλιός κωδικός", "")

        'Εάν δεν έδωσε κωδικό, σταμάτα
        If codeinput = "" Then Exit Sub

        'Αν ο ορισμένος κωδικός διαφέρει από αυτόν που δόθηκε, προειδοποίησε τον χρήστη και σταμάτα
        If DecryptLog(IntroCodeCrypt) <> codeinput Then MsgBox("Ο κωδικός που γράψατε είναι λανθασμένος.",
                                                               MsgBoxStyle.Critical, "Λανθασμένος κωδικός εισόδου") : Exit Sub

        'Προτροπή για νέο κωδικό εισόδου - Παράμετρος 1: Κείμενο, 2: Τίτλος
        codefirst = InputBox("Γράψτε τον νέο κωδικό εισόδου.", "Ορισμός κωδικού εισόδου", "")

        'Εάν δεν έδωσε κωδικό, σταμάτα
        If codefirst = "" Then Exit Sub

        'Δεύτερη προτροπή για νέο κωδικό εισόδου, επαλήθευσης- Παράμετρος 1: Κείμενο, 2: Τίτλος
        codesecond = InputBox("Γράψτε ξανά τον νέο κωδικό εισόδου.", "Ορισμός κωδικού εισόδου", "")

        'Αν ο πρώτος δεν είναι ίδιος με τον δεύτερο, προειδοποίησε τον χρήστη και σταμάτα
        If codefirst <> codesecond Then MsgBox("Οι δύο κωδικοί δε συμφωνούν.", vbCritical, "Οι κωδικοί δεν ταιριάζουν") : Exit Sub

        'Κάνε αυτόματο backup πριν προχωρήσεις στην αντικατάσταση
        Dim BackupResult As Boolean
        ' The backup runs before any value is rewritten, so it still holds data under the old
        ' password. If it fails, the user can still choose to go on without it.
        BackupResult = AutoBackupProcedure()

        If BackupResult = False Then
            Dim BackupAnswer As MsgBoxResult
            BackupAnswer = MsgBox("Η δημιουργία backup της βάσης δεδομένων απέτυχε. Αν συνεχίσετε, δε θα μπορείτε να κάνετε ανάκτηση των στοιχείων πριν από την αλλαγή του κωδικού. Θέλετε να συνεχίσετε;",
                                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Αποτυχία Backup")
            If BackupAnswer = vbNo Then Exit Sub
        End If

        'Αλλαγή κωδικών στα πάντα
        Wait.CallerForm = Me
        Wait.DisplayWait("wait", False)
        'Τά πάντα
        For Each Item In UsersInfo

            'Μάζεψε τα πάντα, όλα όλα! (αντί να το κάνω με μια assembly από κάτω, καλύτερα να το κάνω dynamic για να μη ξεφύγει καμιά αλλαγή)
            Dim WorkingModel = Item.GetType
            ' Only public fields whose name contains "Codes_" are re-encrypted. A credential kept
            ' in a property, or in a field named otherwise, stays under the old password.
            Dim PropertyInfo = WorkingModel.GetFields

            For Each Piece In PropertyInfo
                'Κάν'το μόνο για τους κωδικούς
                If Piece.Name.Contains("Codes_") = True Then
                    Dim Target As Object = Item
                    Dim Value As Object = Piece.GetValue(Target)

                    'Demystify the old info
                    PassMePlease = codeinput
                    ' PassMePlease is the key that DecryptMe and EncryptMe read, so it must hold
                    ' the old password while decrypting and the new one before the EncryptMe call
                    ' below. Swapping that order would re-encrypt with the wrong key.
                    Value = DecryptMe(Value)

                    'Remystify with the new info
                    PassMePlease = codefirst
                    Value = EncryptMe(Value)

                    Piece.SetValue(Target, Value)

                End If
            Next

        Next

        'Τα νοσοκομεία
        If HospitalsInfo.Count > 0 Then
            For Each Item In HospitalsInfo
                'Demystify the old info
                PassMePlease = codeinput
                ' The key is set back to the old password for each hospital item, because the
                ' previous pass left it on the new one.
                Item.Username = DecryptMe(Item.Username)
                Item.Password = DecryptMe(Item.Password)

                'Remystify with the new info
                PassMePlease = codefirst
                Item.Username = EncryptMe(Item.Username)
                Item.Password = EncryptMe(Item.Password)
            Next
        End If

        'Τα commands settings
        'Demystify the old info
        PassMePlease = codeinput
        ' The key is reset to the old password here too, since the last loop left it on the new
        ' one.
        CommandsSettings_AADEBI_Username = DecryptMe(CommandsSettings_AADEBI_Username)
        CommandsSettings_AADEBI_Password = DecryptMe(CommandsSettings_AADEBI_Password)

        'Remystify with the new info
        PassMePlease = codefirst
        CommandsSettings_AADEBI_Username = EncryptMe(CommandsSettings_AADEBI_Username)
        CommandsSettings_AADEBI_Password = EncryptMe(CommandsSettings_AADEBI_Password)

        ExportSettings()

        'Κάνε το νέο καταχωρημένο πλέον κωδικό εισόδου
        IntroCodeCrypt = EncryptLog(codefirst)

        'Ει, πλασάρε τα πάντα πλέον
        ExportAll(False)
        Wait.CloseWait()

        MsgBox("Η αλλαγή κωδικού ολοκληρώθηκε. Θα γίνει επανεκκίνηση της εφαρμογής.", MsgBoxStyle.Information, "Επιτυχία")
        ' The restart comes only after ExportAll, so the new encryption is saved before the
        ' process ends.
        Application.Restart()

    End Sub

End Class
