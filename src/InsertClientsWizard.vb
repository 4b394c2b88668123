''' <summary>
''' Runs a three-step import that loads clients from a semicolon-separated file into UsersInfo. Step
''' 1 picks the file. ReadCSVFileOK then fills ClientsTableListView with one row per line and
''' headers numbered "1", "2", and so on. In step 2 the user renames headers to data kinds through
''' the two combo boxes. On the next press, AddClientsProcedureOK validates every cell, backs up
''' mtf4.dat and merges each row into UsersInfo by its ΑΦΜ value, and ExportAll follows. TheStep
''' drives the page shown, and the field counters set during the merge feed the result text on page
''' 3.
''' </summary>
Public Class InsertClientsWizard
    ''' <summary>
    ''' Current wizard page, 1 to 3, and 4 only while closing with OK; the Next and Previous
    ''' handlers move it by one and undo their own increment when a step fails.
    ''' </summary>
    Private TheStep As Byte = 0
    ''' <summary>
    ''' Name of the backup copy made by AddClientsProcedureOK; it is set to empty when the copy
    ''' fails and the user goes on anyway, which drops the backup sentence from the result text.
    ''' </summary>
    Private thebackupfilename As String
    ''' <summary>
    ''' Number of rows added to or replacing a record in UsersInfo during the last merge; rows the
    ''' user skipped with No are not counted.
    ''' </summary>
    Private totalclients As Integer = 0
    ''' <summary>
    ''' Number of columns whose header no longer equals its original 1-based number, that is, the
    ''' columns given a data kind.
    ''' </summary>
    Private totalcolumns As Integer = 0
    ''' <summary>
    ''' Lets the user pick the import file; only a file that exists can be returned, and cancelling
    ''' the dialog leaves the text box unchanged.
    ''' </summary>
    Private Sub BrowseFileButton_Click(sender As Object, e As EventArgs) Handles BrowseFileButton.Click
        ' ΠΑΤΗΜΑ ΕΠΙΛΟΓΗΣ ΑΡΧΕΙΟΥ Δ.Δ.Ο. ΑΠΟ ΚΟΥΜΠΙ ΑΝΑΖΗΤΗΣΗΣ
        Dim OpenFileDialog As New OpenFileDialog()
        With OpenFileDialog
            ' Two filter entries; FilterIndex is 1-based, so index 1 selects the .csv entry.
            .Filter = "Comma delimeted files (*.csv)|*.csv|Όλα τα αρχεία (*.*)|*.*" ' ΦΙΛΤΡΑ ΕΜΦΑΝΙΖΟΜΕΝΩΝ ΤΥΠΩΝ
            .FilterIndex = 1 ' ΠΙΟ ΠΑΝΩ ΕΚΤΟΣ ΑΠΟ ΤΑ ΦΙΛΤΡΑ
            .RestoreDirectory = True ' ΑΠΑΙΤΕΙ ΝΑ ΕΠΑΝΕΡΧΕΤΑΙ Ο ΦΑΚΕΛΟΣ ΣΤΗΝ ΠΡΟΗΓΟΥΜΕΝΗ ΤΟΠΟΘΕΣΙΑ
            .CheckFileExists = True ' ΕΛΕΓΧΟΣ ΕΑΝ ΥΠΑΡΧΕΙ ΤΟ ΑΡΧΕΙΟ
            .Multiselect = False ' ΝΑ ΜΗΝ ΕΠΙΤΡΕΠΕΤΑΙ Η ΕΠΙΛΟΓΗ ΠΑΝΩ ΑΠΟ 1 ΑΡΧΕΙΩΝ
            If OpenFileDialog.ShowDialog() = DialogResult.OK Then
                ' ΑΝΑΘΕΣΗ ΑΠΟΤΕΛΕΣΜΑΤΩΝ ΦΑΚΕΛΟΥ ΣΤΟ ΠΑΝΩ ΠΛΑΙΣΙΟ ΤΩΝ ΑΠΟΤΕΛΕΣΜΑΤΩΝ
                CSVFileTextBox.Text = .FileName 'Θέτει το κείμενο που περιλαμβάνει τον κατάλογο και το όνομα του αρχείου που επιλέχθηκε
            End If
        End With
    End Sub ' ΠΑΤΗΜΑ ΕΠΙΛΟΓΗΣ ΑΡΧΕΙΟΥ Δ.Δ.Ο. ΑΠΟ ΚΟΥΜΠΙ ΑΝΑΖΗΤΗΣΗΣ
    ''' <summary>
    ''' Empties the path box and removes both rows and columns, so no headers from an earlier read
    ''' remain.
    ''' </summary>
    Private Sub ClearAll()
        CSVFileTextBox.Text = "" ' ΚΕΝΕΙ ΤΟ ΥΠΟ ΕΠΕΞΕΡΓΑΣΙΑ ΑΡΧΕΙΟ
        ClientsTableListView.Items.Clear()
        ClientsTableListView.Columns.Clear()
    End Sub
    ''' <summary>
    ''' Resets the form and shows page 1 with Previous disabled, which keeps TheStep from being
    ''' lowered below 1.
    ''' </summary>
    Private Sub InsertClientsWizard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ClearAll()

        TheStep = 1
        Header1Label.Text = "1/3 Καλωσήρθατε στη λειτουργία εισαγωγής πολλαπλών φορολογουμένων"
        Header2Label.Text = "Επιλογή αρχείου με δεδομένα φορολογουμένων."
        WizardPanel1.Dock = DockStyle.Fill
        WizardPanel1.Visible = True
        WizardPanel2.Dock = DockStyle.None
        WizardPanel2.Visible = False
        WizardPanel3.Dock = DockStyle.None
        WizardPanel3.Visible = False
        PreviousButton.Enabled = False
        NextButton.Enabled = True
        NextButton.Text = "Επόμενο"

    End Sub
    ''' <summary>
    ''' Closes the dialog with Cancel only after a Yes answer; setting DialogResult on a modal form
    ''' closes it.
    ''' </summary>
    Private Sub CancelOperationButton_Click(sender As Object, e As EventArgs) Handles CancelOperationButton.Click
        ' ΑΚΥΡΩΣΗ ΛΕΙΤΟΥΡΓΙΑΣ
        If MsgBox("Θέλετε να διακόψετε τη διαδικασία χωρίς να εισάγετε δεδομένα;", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Τερματισμός διαδικασίας") = MsgBoxResult.Yes Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Moves back one page. From page 3 it shows page 2 again, and from page 2 it shows page 1.
    ''' Going back does not clear the table, and UsersInfo is not touched here.
    ''' </summary>
    Private Sub PreviousButton_Click(sender As Object, e As EventArgs) Handles PreviousButton.Click
        ' ΕΜΦΑΝΙΣΗ ΠΡΟΗΓΟΥΜΕΝΟΥ ΑΡΙΘΜΟΥ ΒΗΜΑΤΩΝ
        TheStep -= 1
        Select Case TheStep
            Case 1
                Header1Label.Text = "1/3 Καλωσήρθατε στη λειτουργία εισαγωγής πολλαπλών φορολογουμένων"
                Header2Label.Text = "Επιλογή αρχείου με δεδομένα φορολογουμένων."
                WizardPanel1.Dock = DockStyle.Fill
                WizardPanel1.Visible = True
                WizardPanel2.Dock = DockStyle.None
                WizardPanel2.Visible = False
                WizardPanel3.Dock = DockStyle.None
                WizardPanel3.Visible = False
                PreviousButton.Enabled = False
                NextButton.Enabled = True
                NextButton.Text = "Επόμενο"
            Case 2
                Header1Label.Text = "2/3 Ανάγνωση αρχείου"
                Header2Label.Text = "Ανάγνωση αρχείου δεδομένων και ορισμός περιεχομένου στήλης ώστε να εισαχθεί στη βάση δεδομένων."
                WizardPanel1.Dock = DockStyle.None
                WizardPanel1.Visible = False
                WizardPanel2.Dock = DockStyle.Fill
                WizardPanel2.Visible = True
                WizardPanel3.Dock = DockStyle.None
                WizardPanel3.Visible = False
                PreviousButton.Enabled = True
                NextButton.Enabled = True
                NextButton.Text = "Επόμενο"
        End Select
    End Sub

    ''' <summary>
    ''' Moves forward one page and runs the work for the page being entered. On failure the
    ''' increment is undone, so the user stays where they were. The wait cursor is reset on every
    ''' exit path.
    ''' </summary>
    Private Sub NextButton_Click(sender As Object, e As EventArgs) Handles NextButton.Click
        ' ΕΜΦΑΝΙΣΗ ΕΠΟΜΕΝΟΥ ΑΡΙΘΜΟΥ ΒΗΜΑΤΩΝ
        TheStep += 1 ' ΕΠΟΜΕΝΟ ΒΗΜΑ
        Me.Cursor = Cursors.WaitCursor
        Select Case TheStep

            ' Entering page 2 re-reads the file every time. Going back to page 1 and pressing Next
            ' again therefore rebuilds the table and discards any header assignments.
            Case 2 ' ΕΜΦΑΝΙΣΗ 2ΟΥ ΒΗΜΑΤΟΣ

                ' ΑΝΑΓΝΩΣΗ ΑΡΧΕΙΟΥ ΚΑΙ ΕΠΑΛΗΘΕΥΣΗ ΣΩΣΤΗΣ ΜΟΡΦΗΣ
                If ReadCSVFileOK(CSVFileTextBox.Text) = False Then
                    TheStep -= 1
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' An empty file, or one whose lines were all read, can still leave no rows; the
                ' wizard refuses to go on in that case.
                If ClientsTableListView.Items.Count = 0 Then
                    MsgBox("Το αρχείο δεν περιέχει δεδομένα φορολογούμενων.", MsgBoxStyle.Critical, "Χωρίς δεδομένα")
                    TheStep -= 1
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Header1Label.Text = "2/3 Ανάγνωση αρχείου"
                Header2Label.Text = "Ανάγνωση αρχείου δεδομένων και ορισμός περιεχομένου στήλης ώστε να εισαχθεί στη βάση δεδομένων."
                WizardPanel1.Dock = DockStyle.None
                WizardPanel1.Visible = False
                WizardPanel2.Dock = DockStyle.Fill
                WizardPanel2.Visible = True
                WizardPanel3.Dock = DockStyle.None
                WizardPanel3.Visible = False
                PreviousButton.Enabled = True
                NextButton.Enabled = True
                NextButton.Text = "Επόμενο"
            ' Entering page 3 runs validation and the merge into UsersInfo; if either is refused,
            ' the wizard stays on page 2.
            Case 3 ' ΕΜΦΑΝΙΣΗ 3ΟΥ ΒΗΜΑΤΟΣ - ΕΛΕΓΧΟΣ ΕΓΓΡΑΦΩΝ ΚΑΙ ΕΙΣΑΓΩΓΗ ΣΤΙΣ ΒΑΣΕΙΣ ΔΕΔΟΜΕΝΩΝ

                If AddClientsProcedureOK() = False Then
                    TheStep -= 1
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' ΓΡΑΨΕ ΤΑ ΔΕΔΟΜΕΝΑ ΣΤΙΣ ΒΑΣΕΙΣ
                ExportAll(True)

                Header1Label.Text = "3/3 Αποτέλεσμα διαδικασίας"
                Header2Label.Text = "Η εισαγωγή φορολογουμένων ολοκληρώθηκε επιτυχώς."
                WizardPanel1.Dock = DockStyle.None
                WizardPanel1.Visible = False
                WizardPanel2.Dock = DockStyle.None
                WizardPanel2.Visible = False
                WizardPanel3.Dock = DockStyle.Fill
                WizardPanel3.Visible = True
                PreviousButton.Enabled = True
                NextButton.Enabled = True
                NextButton.Text = "Τέλος"

                ' The last number is the rows not merged. For example, with 10 rows and 2 answered
                ' No, totalclients is 8 and the text reports 2.
                Dim thelogstring As String = vbCrLf & "Η εισαγωγή φορολογουμένων από αρχείο ολοκληρώθηκε. Έγινε εισαγωγή " & totalclients & " φορολογουμένων με " & totalcolumns & " πεδία δεδομένων. Δεν έγινε αντικατάσταση στοιχείων σε " & ClientsTableListView.Items.Count - totalclients & " φορολογούμενους που ήδη υπήρχαν στη βάση δεδομένων."
                ' Only non-empty after a backup copy succeeded during this run.
                If thebackupfilename <> "" Then
                    thelogstring += vbCrLf & vbCrLf
                    thelogstring += "Έγινε backup της βάσης δεδομένων πριν την εισαγωγή στο αρχείο " & thebackupfilename.ToUpper & " στον κατάλογο της εφαρμογής."
                End If
                thelogstring += vbCrLf & vbCrLf
                thelogstring += "Πάτησε ''Τέλος'' για να φορτώσετε τις νέες εγγραφές."

                ResultsLabel.Text = thelogstring
            ' Reached by pressing Next, labelled "Τέλος", on page 3; it closes the form with OK.
            Case 4
                Me.Cursor = Cursors.Default
                Me.DialogResult = DialogResult.OK
        End Select
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Rebuilds the column picker so that item i is the text of header i.
    ''' ClientsColumnsOrderButton_Click relies on this and uses SelectedIndex directly as the column
    ''' index.
    ''' </summary>
    Private Sub FillColumnsStringCombobox()
        With ClientsColumnsStringComboBox
            .Items.Clear() ' ΚΑΘΑΡΙΖΕΙ ΤΟ COMBOBOX

            If ClientsTableListView.Columns.Count > 0 Then ' ΑΝ ΥΠΑΡΧΟΥΝ ΣΤΗΛΕΣ
                For i As Integer = 0 To ClientsTableListView.Columns.Count - 1
                    .Items.Add(ClientsTableListView.Columns(i).Text) ' ΤΟΤΕ ΓΕΜΙΖΕ ΤΟ COMBOX ΜΕ ΤΙΣ ΣΤΗΛΕΣ ΤΟΥ ΠΙΝΑΚΑ 
                Next
            End If
        End With

    End Sub
    ''' <summary>
    ''' Reads the whole file and splits each line on ";". It returns False after showing a message
    ''' when the file is missing, a line has no separator, or reading throws. It returns True with
    ''' an empty table when the file has no lines.
    ''' </summary>
    Private Function ReadCSVFileOK(thefile As String) As Boolean ' ΑΝΑΓΝΩΣΗ ΑΡΧΕΙΟΥ ΚΑΙ ΕΠΑΛΗΘΕΥΣΗ ΣΩΣΤΗΣ ΜΟΡΦΗΣ

        ' Clears earlier rows and headers first, so a repeated read starts again from numbered
        ' headers.
        ClientsTableListView.Items.Clear()
        ClientsTableListView.Columns.Clear()

        'ΕΕΛΕΓΧΟΣ ΕΠΙΛΟΓΗΣ ΑΡΧΕΙΟΥ
        If My.Computer.FileSystem.FileExists(thefile) = False Then
            MsgBox("Το αρχείο δεν υπάρχει.", MsgBoxStyle.Critical, "Ανύπαρκτο αρχείο")
            Return False
        End If

        ' Counts lines from 1, so the catch message names the line being processed. It stays 0 if
        ' ReadAllLines itself throws.
        Dim linenumber As Integer = 0
        Try
            'ΑΝΟΙΓΜΑ ΑΡΧΕΙΟΥ
            Dim reader As String() = System.IO.File.ReadAllLines(thefile, System.Text.Encoding.Default)

            ' ΕΝΑΣ ΕΝΑΣ ΟΙ ΓΡΑΜΜΕΣ ΜΕΣΑ ΑΠΟ ΤΟ ΑΡΧΕΙΟ
            For Each line As String In reader
                linenumber += 1
                ' Split keeps empty fields. For example, "1;;x" gives three values, the middle one
                ' "".
                Dim values() As String = Split(line, ";")

                ' Each line needs at least one ";". For example, "12;Smith" gives 2 values and
                ' passes, while "12" or an empty line gives 1 value and fails.
                If values.Count < 2 Then
                    MsgBox("Λανθασμένη μορφή αρχείου.", MsgBoxStyle.Critical, "Λάθος αρχείο")
                    Return False
                End If

                With ClientsTableListView
                    ' The column count comes from the first line only. Later lines with more
                    ' fields get extra subitems with no header, and lines with fewer fields are
                    ' caught during validation.
                    If linenumber = 1 Then ' ΑΝ ΕΙΝΑΙ 1Η ΓΡΑΜΜΗ ΜΕΣΑ ΣΤΟ CSV ΤΟΤΕ ΔΗΜΙΟΥΡΓΗΣΕ ΚΕΝΕΣ ΣΤΗΛΕΣ
                        For i As Integer = 0 To values.Count - 1
                            .Columns.Add((i + 1).ToString)
                        Next
                    End If
                    ' The first line is also stored as a row. A header line in the file therefore
                    ' appears as data, and the user can remove it with the Delete key or the
                    ' context menu before going on.
                    .Items.Add(values(0)) ' ΑΛΛΙΩΣ ΠΡΟΣΘΕΣΕ ΓΡΑΜΜΗ
                    ' SubItems(0) is the item text itself, so fields from index 1 are appended
                    ' after it and field i ends up at SubItems(i).
                    For i As Integer = 1 To values.Count - 1 ' ΓΙΑ ΟΛΟΚΛΗΡΟ ΤΟ ΜΗΚΟΣ ΤΗΣ ΓΡΑΜΜΗΣ
                        .Items(.Items.Count - 1).SubItems.Add(values(i)) ' ΠΡΟΣΘΕΣΕ ΤΟ ΠΕΔΙΟ
                    Next
                End With

            Next

            FillColumnsStringCombobox() ' ΓΕΜΙΣΕ ΤΟ ΣΤΗΛΗΣ COMBOBOX ΜΕ ΤΙΣ ΣΤΗΛΕΣ ΤΟΥ ΑΡΧΕΙΟΥ
            ' Shows "0" as the current line until a row is selected.
            TotalLinesToolStripStatusLabel.Text = "Γραμμή 0 / " & ClientsTableListView.Items.Count

            Return True

        Catch ex As Exception
            ' Any exception while reading or filling the table aborts the read and keeps the
            ' wizard on page 1.
            MsgBox("Πρόβλημα στη γραμμή " & linenumber & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Σφάλμα")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Renames the chosen column header to the chosen data kind. AddClientsProcedureOK later
    ''' decides what each column holds from this header text.
    ''' </summary>
    Private Sub ClientsColumnsOrderButton_Click(sender As Object, e As EventArgs) Handles ClientsColumnsOrderButton.Click
        ' ΟΡΙΣΜΟΣ ΕΙΔΟΥΣ ΔΕΔΟΜΕΝΩΝ ΜΙΑΣ ΣΤΗΛΗΣ

        If ClientsColumnsStringComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει στήλη.", MsgBoxStyle.Critical, "Κενό πεδίο")
            Exit Sub
        End If
        If ClientsColumnsValueComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει είδος δεδομένων.", MsgBoxStyle.Critical, "Κενό πεδίο")
            Exit Sub
        End If
        ' The picker index equals the column index because FillColumnsStringCombobox adds headers
        ' in order.
        ClientsTableListView.Columns(ClientsColumnsStringComboBox.SelectedIndex).Text = ClientsColumnsValueComboBox.Text ' ΟΡΙΖΕΙ ΟΠΟΙΟ ΕΙΔΟΣ ΔΕΔΟΜΕΝΟΥ ΘΑ ΠΕΡΙΕΧΕΙ Η ΣΤΗΛΗ (ΕΠΩΝΥΜΟ, ΟΝΟΜΑ, ΚΛ) ΔΙΑΒΑΖΟΝΤΑΣ ΤΟ ΤΙΤΛΟ ΤΟΥ COMBOBOX
        ' Refills the picker so it shows the new header. Clearing its items also clears the
        ' selection, so SelectedIndex returns to -1.
        FillColumnsStringCombobox() ' ΚΑΝΕ REFRESH ΤΑ ΔΕΔΟΜΕΝΑ ΣΤΟ COMBOBOX

    End Sub

    ''' <summary>
    ''' Validates headers and every cell, makes a backup copy, then merges each row into UsersInfo
    ''' keyed by its ΑΦΜ value. Any refusal returns False. After the row loop has started, a refusal
    ''' first restores UsersInfo to its contents on entry.
    ''' </summary>
    Private Function AddClientsProcedureOK() As Boolean
        ' ΕΛΕΓΧΟΣ - ΕΠΑΝΕΞΕΤΑΣΗ ΓΡΑΜΜΗ-ΩΡΑ-ΓΡΑΜΜΗΣ

        totalclients = 0
        ' Both counters are reset here, so the result text reflects only this run.
        totalcolumns = 0

        With ClientsTableListView
            ' ΑΝ ΥΠΑΡΧΟΥΝ ΔΥΟ ΣΤΗΛΕΣ ΜΕ ΤΟ ΙΔΙΟ ΠΕΡΙΕΧΟΜΕΝΟ- ΣΦΑΛΜΑ 
            For i As Integer = 0 To .Columns.Count - 1
                ' Compares every ordered pair of headers. Unassigned headers are distinct numbers,
                ' so only a data kind chosen for two columns is rejected.
                For j As Integer = 0 To .Columns.Count - 1
                    If i <> j Then
                        If .Columns(i).Text = .Columns(j).Text Then
                            MsgBox("Στον πίνακα υπάρχουν δύο στήλες με ίδιο είδος δεδομένων. Κάθε είδος δεδομένων μπορεί να αναφέρεται σε μια μόνο στήλη.", MsgBoxStyle.Critical, "Λάθος")
                            Return False
                        End If
                    End If
                Next
            Next

            ' ΑΝ ΔΕΝ ΥΠΑΡΧΕΙ ΣΤΗΛΗ ΑΦΜ - ΣΦΑΛΜΑ
            Dim col_AFM As Integer = -1
            ' Duplicates are already rejected, so the first match is the only ΑΦΜ column; its
            ' index is used later to look up each row.
            For i As Integer = 0 To .Columns.Count - 1
                If .Columns(i).Text = "ΑΦΜ" Then
                    col_AFM = i
                    Exit For
                End If
            Next
            If col_AFM = -1 Then
                MsgBox("Δεν βρέθηκε στήλη ''ΑΦΜ''. Η στήλη αυτή απαιτείται.", MsgBoxStyle.Critical, "Λάθος")
                Return False
            End If

            ' ΑΝ ΔΕΝ ΥΠΑΡΧΕΙ ΣΤΗΛΗ ΕΠΩΝΥΜΟ - ΣΦΑΛΜΑ
            Dim gotepwnymo As Boolean = False
            ' An "Επώνυμο" column must exist, but its cells may be empty.
            For i As Integer = 0 To .Columns.Count - 1
                If .Columns(i).Text = "Επώνυμο" Then
                    gotepwnymo = True
                    Exit For
                End If
            Next
            If gotepwnymo = False Then
                MsgBox("Δεν βρέθηκε στήλη ''Επώνυμο''. Η στήλη αυτή απαιτείται.", MsgBoxStyle.Critical, "Λάθος")
                Return False
            End If

            ' ΕΛΕΓΧΟΣ ΕΓΚΥΡΟΤΗΤΑΣ ΔΕΔΟΜΕΝΩΝ ΚΑΘΕ ΣΤΗΛΗΣ
            For i As Integer = 0 To .Columns.Count - 1
                ' Columns are the outer loop, so the first error reported is the first bad row in
                ' the leftmost failing column, not the first bad row in the file.
                For j As Integer = 0 To .Items.Count - 1

                    ' A row with fewer fields than there are columns stops the run here.
                    If .Items.Item(j).SubItems.Count <= i Then
                        ' Row numbers in these messages are 1-based positions in the table, which
                        ' differ from file line numbers after rows are deleted.
                        MsgBox("Λανθασμένη μορφή αρχείου στη γραμμή " & j + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                        Return False
                    End If
                    Dim val As String = .Items.Item(j).SubItems(i).Text ' ΔΙΑΒΑΣΕ ΤΑ ΔΕΔΟΜΕΝΑ

                    ' The three date columns accept an empty cell; otherwise IsDate must accept
                    ' the text under the current culture.
                    If .Columns(i).Text = "Ημερομηνία γέννησης" Or .Columns(i).Text = "Ημερομηνία έκδοσης ταυτότητας" Or .Columns(i).Text = "Εργασία: Ημερομηνία έναρξης" Then ' ΕΛΕΓΧΟΣ ΕΓΚΥΡΟΤΗΤΑΣ ΗΜΕΡΟΜΗΝΙΩΝ
                        If val <> "" Then
                            If IsDate(val) = False Then
                                MsgBox("Λανθασμένη ή μη αναγνωρίσιμη ημερομηνία στη γραμμή " & j + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                    ' Each row needs a non-empty ΑΦΜ that CheckAFM accepts, because the merge
                    ' below keys records on it.
                    If .Columns(i).Text = "ΑΦΜ" Then ' ΕΛΕΓΧΟΣ ΕΓΚΥΡΟΤΗΤΑΣ AFM
                        If val = "" Then
                            MsgBox("Δεν αναφέρεται ΑΦΜ στη γραμμή " & j + 1 & ". Ο ΑΦΜ απαιτείται.", MsgBoxStyle.Critical, "Λάθος")
                            Return False
                        End If
                        If CheckAFM(val) = False Then
                            MsgBox("Λανθασμένος ΑΦΜ στη γραμμή " & j + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                            Return False
                        End If
                    End If

                    ' The spouse ΑΦΜ is optional but must pass CheckAFM when given.
                    If .Columns(i).Text = "ΑΦΜ συζύγου" Then ' ΕΛΕΓΧΟΣ ΕΓΚΥΡΟΤΗΤΑΣ AFM ΣΥΖΥΓΟΥ
                        If val <> "" Then
                            If CheckAFM(val) = False Then
                                MsgBox("Λανθασμένος ΑΦΜ συζύγου στη γραμμή " & j + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                    ' Both ΑΜΚΑ columns are optional and go through CheckAMKA only when non-empty.
                    If .Columns(i).Text = "ΑΜΚΑ" Or .Columns(i).Text = "ΑΜΚΑ συζύγου" Then ' ΕΛΕΓΧΟΣ ΕΓΚΥΡΟΤΗΤΑΣ ΑΜΚΑ
                        If val <> "" Then
                            If CheckAMKA(val) = False Then
                                MsgBox("Λανθασμένος ΑΜΚΑ στη γραμμή " & j + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                    ' The IBAN column is optional and goes through CheckIBAN only when non-empty.
                    If .Columns(i).Text = "IBAN τράπεζας" Then ' ΕΛΕΓΧΟΣ ΕΓΚΥΡΟΤΗΤΑΣ IBAN
                        If val <> "" Then
                            If CheckIBAN(val) = False Then
                                MsgBox("Λανθασμένος IBAN στη γραμμή " & j + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                    If .Columns(i).Text = "email" Then 'ΕΛΕΓΧΟΣ ΕΓΚΥΡΟΤΗΤΑΣ EMAIL
                        If val <> "" Then
                            ' The only email rule is that the text contains "@".
                            If val.Contains("@") = False Then
                                MsgBox("Λανθασμένο email στη γραμμή " & j + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                Next
            Next

            ' ΜΕΤΡΑΩ ΑΝ ΕΧΩ ΑΛΛΑΞΕΙ ΤΙΣ ΣΤΗΛΕΣ 
            For i As Integer = 0 To .Columns.Count - 1
                ' For example, headers "ΑΦΜ", "Επώνυμο", "3", "4", "email" give totalcolumns = 3,
                ' since "3" and "4" still match their positions.
                If .Columns(i).Text <> (i + 1).ToString Then
                    totalcolumns += 1
                End If
            Next

            ' ΔΗΜΙΟΥΡΓΗΣΕ BACKUP ΤΗΣ ΒΑΣΗΣ ΠΡΙΝ ΤΗΝ ΑΛΛΑΓΗ ΣΤΟΙΧΕΙΩΝ
            thebackupfilename = "mtf4_" & CreateDateID() & ".bak"
            Try
                ' CopyFile does not overwrite by default, so an existing file with the same name
                ' also lands in the catch.
                My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "mtf4.dat", RealDirectoryPath() & thebackupfilename)
            Catch ex As Exception
                ' No stops the import before any record changes. Yes goes on without a backup.
                If MsgBox(ex.Message & vbCrLf & vbCrLf & "Αποτυχία κατά τη δημιουργία αρχείου backup. Αν συνεχίσετε, η διαδικασία θα είναι μη αναστρέψιμη. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Αποτυχία backup") = MsgBoxResult.No Then
                    Return False
                End If
                thebackupfilename = ""
            End Try

            ' ΟΡΙΣΜΟΣ ΔΕΔΟΜΕΝΩΝ ΩΣΤΕ ΝΑ ΕΙΣΑΧΘΟΥΝ - ΓΡΑΜΜΗ ΓΡΑΜΜΗ
            ' Known clients are filled on copies, so putting this list back undoes every row on a Cancel or an error.
            Dim theusers As New List(Of DataUsers)(UsersInfo)
            ' The merge goes row by row in table order. A ΑΦΜ that appears twice in the file is
            ' found as existing on its second row, because the first row has already been added.
            For i As Integer = 0 To .Items.Count - 1

                ' A fresh record for a ΑΦΜ not yet in UsersInfo; it is replaced below when the ΑΦΜ
                ' is already known.
                Dim thedata As New DataUsers ' ΑΞΙΟΠΟΙΗΣΗ ΝΕΟΥ ΠΡΟΣΩΡΙΝΟΥ ΔΕΔΟΜΕΝΩΝ
                ' ΕΛΕΓΧΟΣ ΥΠΑΡΞΗΣ ΧΡΗΣΤΗ
                If GetUserIndexsbyAFM(.Items(i).SubItems(col_AFM).Text) <> -1 Then ' Ο ΧΡΗΣΤΗΣ ΥΠΑΡΧΕΙ ΗΔΗ - ΑΝΑΛΟΓΑ ΜΕ ΤΗΝ ΤΙΜΗ ΤΟΥ ΠΡΟΣΩΠΙΚΟΥ ΑΡΙΘΜΟΥ

                    ' With the box checked, known clients are merged silently. Otherwise the user
                    ' chooses Yes to merge, No to skip the row, or Cancel to abort everything.
                    If AutomaticExistingClientCheckBox.Checked = False Then
                        ' MsgBoxResult and DialogResult use the same numbers for Yes, No and
                        ' Cancel, so the assignment and the comparisons below line up.
                        Dim theresult As DialogResult = MsgBox("O φορολογούμενος " & UsersInfo(GetUserIndexsbyAFM(.Items(i).SubItems(col_AFM).Text)).Eponimo & " " & UsersInfo(GetUserIndexsbyAFM(.Items(i).SubItems(col_AFM).Text)).Onoma & " υπάρχει ήδη. Θέλετε να προσθέσετε επιπλέον στοιχεία; Αν τα στοιχεία υπάρχουν ήδη στη βάση δεδομένων, θα αντικατασταθούν.", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Φορολογούμενος υπάρχει")

                        ' ΑΝΑΛΥΣΗ ΤΗΣ ΕΠΙΛΟΓΗΣ ΧΡΗΣΤΗ
                        If theresult = DialogResult.Yes Then
                            ' Starting from the existing record keeps any field with no mapped
                            ' column at its old value.
                            thedata = UsersInfo(GetUserIndexsbyAFM(.Items(i).SubItems(col_AFM).Text)).Clone()
                        End If
                        ' A skipped row is left out of UsersInfo and out of totalclients.
                        If theresult = DialogResult.No Then
                            Continue For ' ΠΡΟΧΩΡΑ ΣΤΗΝ ΕΠΟΜΕΝΗ ΓΡΑΜΜΗ
                        End If
                        If theresult = DialogResult.Cancel Then ' ΥΠΑΡΧΕΙ, ΑΚΥΡΩΣΩ ΟΛΗ ΤΗ ΔΙΑΔΙΚΑΣΙΑ ΚΑΙ ΔΕΝ ΕΙΣΑΓΩ ΤΙΠΟΤΕ
                            ' Rows merged before this one are undone as well, so Cancel leaves
                            ' UsersInfo as it was on entry.
                            UsersInfo.Clear() : UsersInfo.AddRange(theusers)
                            Return False
                        End If

                    Else ' ΜΕΤΑΦΕΡΕ ΤΑ ΥΠΑΡΧΟΝΤΑ ΤΙΜΕΣ ΤΩΝ ΔΕΔΟΜΕΝΩΝ ΩΣΤΕ ΝΑ ΜΗΝ ΕΞΑΦΑΝΙΣΤΟΥΝ ΟΙ ΥΠΑΡΧΟΝΤΕΣ
                        thedata = UsersInfo(GetUserIndexsbyAFM(.Items(i).SubItems(col_AFM).Text)).Clone()
                    End If
                End If
                ' ΕΛΕΓΧΟΣ ΥΠΑΡΞΗΣ ΧΡΗΣΤΗ

                ' ΟΡΙΣΜΟΣ ΔΕΔΟΜΕΝΩΝ ΩΣΤΕ ΝΑ ΕΙΣΑΧΘΟΥΝ
                With thedata
                    ' Every column of the row is applied in order. Mapped text fields overwrite
                    ' the record even when empty, while the three date fields change only when
                    ' IsDate accepts the cell.
                    For y As Integer = 0 To ClientsTableListView.Columns.Count - 1
                        ' The Try wraps each single cell, so one failing assignment aborts the
                        ' whole import.
                        Try
                            ' Headers still holding their numbers match no Case, so those columns
                            ' are ignored. For example, a column left as "3" is never stored.
                            Select Case ClientsTableListView.Columns(y).Text
                                Case "ΑΦΜ"
                                    .AFM = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Επώνυμο"
                                    .Eponimo = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Όνομα"
                                    .Onoma = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Επώνυμο πατέρα"
                                    .EponimoPatera = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Όνομα πατέρα"
                                    .OnomaPatera = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Επώνυμο μητέρας"
                                    .EponimoMiteras = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Όνομα μητέρας"
                                    .OnomaMiteras = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Ημερομηνία γέννησης"
                                    ' An empty date cell fails IsDate, so a merged record keeps
                                    ' its previous date instead of being blanked.
                                    If IsDate(ClientsTableListView.Items(i).SubItems(y).Text) Then .HmerominiaGennisis = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Τόπος γέννησης"
                                    .ToposGennisis = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Αριθμός Δελτίου Ταυτότητας"
                                    .IDNumber = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Ημερομηνία έκδοσης ταυτότητας"
                                    If IsDate(ClientsTableListView.Items(i).SubItems(y).Text) Then .IDIssueDate = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Εκδούσα αρχή ταυτότητας"
                                    .IDIssueService = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Αρμόδια Δ.Ο.Υ."
                                    .DOY = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "ΑΜΚΑ"
                                    .AMKA = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "ΑΦΜ συζύγου"
                                    .AFMSoulmate = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "ΑΜΚΑ συζύγου"
                                    .AMKASoulmate = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Επώνυμο συζύγου"
                                    .EponimoSoulmate = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Όνομα συζύγου"
                                    .OnomaSoulmate = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "ΑΜ ΟΑΕΕ"
                                    .AM_OAEE = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "ΑΜ ΙΚΑ"
                                    .AM_IKA = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "ΑΜ ΔΙΑΣ"
                                    .AM_DIAS = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "ΑΜ ΟΓΑ"
                                    .AM_OGA = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "IBAN τράπεζας"
                                    .IBAN = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Κινητό τηλέφωνο"
                                    .MobilePhone = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "email"
                                    .Email = ClientsTableListView.Items(i).SubItems(y).Text


                                Case "Κατοικία: Οδός"
                                    .HomeAddress_Street = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Κατοικία: Αριθμός"
                                    .HomeAddress_Number = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Κατοικία: Περιοχή"
                                    .HomeAddress_Area = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Κατοικία: ΤΚ"
                                    .HomeAddress_TK = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Κατοικία: Πόλη"
                                    .HomeAddress_City = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Κατοικία: Σταθερό τηλέφωνο"
                                    .HomeAddress_Telephone = ClientsTableListView.Items(i).SubItems(y).Text

                                Case "Πόλη εξωτερικού"
                                    .Foreigner_City = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Χώρα εξωτερικού"
                                    .Foreigner_Country = ClientsTableListView.Items(i).SubItems(y).Text

                                Case "Εργασία: Οδός"
                                    .WorkAddress_Street = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Εργασία: Αριθμός"
                                    .WorkAddress_Number = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Εργασία: ΤΚ"
                                    .WorkAddress_TK = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Εργασία: Πόλη"
                                    .WorkAddress_City = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Εργασία: Σταθερό τηλέφωνο"
                                    .WorkAddress_Telephone = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Εργασία: Επάγγελμα"
                                    .WorkAddress_Profession = ClientsTableListView.Items(i).SubItems(y).Text
                                Case "Εργασία: Ημερομηνία έναρξης"
                                    If IsDate(ClientsTableListView.Items(i).SubItems(y).Text) Then .WorkAddress_StartDate = ClientsTableListView.Items(i).SubItems(y).Text

                                Case "Πρόσβαση: Taxisnet, όνομα χρήστη"
                                    ' Access-code columns pass through EncryptMe before being
                                    ' stored; every other field is stored as read.
                                    .Codes_AADE_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: Taxisnet, κωδικός"
                                    .Codes_AADE_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: Taxisnet, κλειδάριθμος"
                                    .Codes_AADE_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)

                                Case "Πρόσβαση: ΙΚΑ, όνομα χρήστη"
                                    .Codes_IKA_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΙΚΑ, κωδικός"
                                    .Codes_IKA_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΙΚΑ, κλειδάριθμος"
                                    .Codes_IKA_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)

                                Case "Πρόσβαση: ΚΕΑΟ, όνομα χρήστη"
                                    .Codes_KEAO_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΚΕΑΟ, κωδικός"
                                    .Codes_KEAO_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΚΕΑΟ, κλειδάριθμος"
                                    .Codes_KEAO_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)

                                Case "Πρόσβαση: ΔΥΠΑ, όνομα χρήστη"
                                    .Codes_OAED_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΔΥΠΑ, κωδικός"
                                    .Codes_OAED_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΔΥΠΑ, κλειδάριθμος"
                                    .Codes_OAED_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)

                                Case "Πρόσβαση: ΓΕΜΗ, όνομα χρήστη"
                                    .Codes_GEMI_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΓΕΜΗ, κωδικός"
                                    .Codes_GEMI_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΓΕΜΗ, κλειδάριθμος"
                                    .Codes_GEMI_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)

                                Case "Πρόσβαση: Επιμελητήριο, όνομα χρήστη"
                                    .Codes_Epimelitirio_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: Επιμελητήριο, κωδικός"
                                    .Codes_Epimelitirio_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: Επιμελητήριο, κλειδάριθμος"
                                    .Codes_Epimelitirio_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)

                                Case "Πρόσβαση: Δήμος, όνομα χρήστη"
                                    .Codes_Dimos_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: Δήμος, κωδικός"
                                    .Codes_Dimos_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: Δήμος, κλειδάριθμος"
                                    .Codes_Dimos_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)

                                Case "Πρόσβαση: ERMIS, όνομα χρήστη"
                                    .Codes_Ermis_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ERMIS, κωδικός"
                                    .Codes_Ermis_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ERMIS, κλειδάριθμος"
                                    .Codes_Ermis_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)



                                Case "Πρόσβαση: ΟΑΕΕ, όνομα χρήστη"
                                    .Codes_OAEE_Username = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΟΑΕΕ, κωδικός"
                                    .Codes_OAEE_Password = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)
                                Case "Πρόσβαση: ΟΑΕΕ, κλειδάριθμος"
                                    .Codes_OAEE_Key = EncryptMe(ClientsTableListView.Items(i).SubItems(y).Text)

                            End Select


                        Catch ex As Exception
                            ' The row here is the 0-based loop index i.
                            MsgBox(ex.Message & vbCrLf & vbCrLf & "Πρόβλημα εισαγωγής δεδομένων στη γραμμή " & i & ". Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
                            ' Restores UsersInfo to its contents on entry before giving up, as on
                            ' Cancel.
                            UsersInfo.Clear() : UsersInfo.AddRange(theusers)
                            Return False
                        End Try

                    Next
                End With
                ' ΟΡΙΣΜΟΣ ΔΕΔΟΜΕΝΩΝ ΩΣΤΕ ΝΑ ΕΙΣΑΧΘΟΥΝ

                ' ΠΡΟΣΘΕΣΕ ΤΙΣ ΝΕΕΣ ΕΓΓΡΑΦΕΣ ΣΤΟ ΠΡΟΓΡΑΜΜΑ (ΟΧΙ ΣΤΙΣ ΒΑΣΕΙΣ ΕΤΣΙ ΚΑΙΟΥΤΩΣ ΩΣΤΕ ΝΑ ΕΛΕΓΧΘΟΥΝ ΟΛΑ ΜΕΤΑ)
                ' ΠΡΟΣΘΕΣΗ ΚΑΙΝΟΥΡΓΙΟΥ Ή ΑΛΛΑΓΗ ΥΠΑΡΧΟΥΣΑΣ ΕΓΓΡΑΦΗΣ
                If GetUserIndexsbyAFM(.Items(i).SubItems(col_AFM).Text) = -1 Then
                    ' The lookup is repeated after filling. The ΑΦΜ field was set from the same
                    ' cell, so a row found earlier as existing replaces that entry.
                    UsersInfo.Add(thedata) ' ΠΡΟΣΘΕΣΕ ΚΑΙΝΟΥΡΓΙΑ ΕΓΓΡΑΦΗ
                Else
                    ' Replacing the list entry with the filled record is what applies a merge for
                    ' a known client.
                    UsersInfo.Item(GetUserIndexsbyAFM(.Items(i).SubItems(col_AFM).Text)) = thedata ' ΑΛΛΑΞΕ ΥΠΑΡΧΟΥΣΑ ΕΓΓΡΑΦΗ
                End If

                ' Counts both added and replaced rows, and is used for the result text.
                totalclients += 1

            Next

        End With

        ' Reached only when every row was merged or skipped.
        Return True
    End Function
    ''' <summary>
    ''' Suppresses the row context menu when no row is selected, so its delete action always has a
    ''' target.
    ''' </summary>
    Private Sub ClientsActionsContextMenuStrip_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ClientsActionsContextMenuStrip.Opening
        If ClientsTableListView.SelectedItems.Count = 0 Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Removes every selected row from the table only; the file and UsersInfo are unchanged.
    ''' </summary>
    Private Sub ClientsActions_DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientsActions_DeleteToolStripMenuItem.Click
        ' ΔΙΑΓΡΑΦΗ ΟΛΩΝ ΤΩΝ ΣΗΜΕΙΩΜΕΝΩΝ ΠΕΛΑΤΩΝ
        With ClientsTableListView
            If .SelectedItems.Count > 0 Then
                ' Walks backwards so that RemoveAt does not shift rows not yet visited.
                For i As Integer = .Items.Count - 1 To 0 Step -1
                    If .Items(i).Selected = True Then
                        .Items.RemoveAt(i)
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' The Delete key reuses the context-menu handler, which does nothing when nothing is selected.
    ''' </summary>
    Private Sub ClientsTableListView_KeyUp(sender As Object, e As KeyEventArgs) Handles ClientsTableListView.KeyUp
        ' ΑΝ Ο ΧΡΗΣΤΗΣ ΠΑΤΗΣΕΙ DELETE ΣΗΜΕΙΩΣΕ ΓΙΑ ΔΙΑΓΡΑΦΗ
        If e.KeyCode = Keys.Delete Then
            ClientsActions_DeleteToolStripMenuItem.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Shows the 1-based position of the last selected row. For example, selecting the rows at
    ''' indexes 2 and 4 of 10 shows "Γραμμή 5 / 10".
    ''' </summary>
    Private Sub ClientsTableListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ClientsTableListView.SelectedIndexChanged
        With ClientsTableListView
            If .SelectedItems.Count > 0 Then
                TotalLinesToolStripStatusLabel.Text = "Γραμμή " & .SelectedItems.Item(.SelectedItems.Count - 1).Index + 1 & " / " & ClientsTableListView.Items.Count ' ΕΜΦΑΝΙΣΕ ΠΟΣΕΣ ΓΡΑΜΜΕΣ ΕΧΟΥΝ ΕΠΙΛΕΓΕΙ
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the import help page through OpenExternalLink.
    ''' </summary>
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        OpenExternalLink("https://help.example/client-import/")
    End Sub
End Class
