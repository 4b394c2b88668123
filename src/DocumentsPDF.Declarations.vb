' Lets the user pick one of several fillable documents and prepares the inputs that document
' needs. Each menu handler shows one tab through ActivateOnlyOneTab, sets the window title, and
' stores a fixed key string in OKToolStripButton.Tag. That tag is the only record here of which
' document was chosen, so whatever reads it depends on these exact strings. Toolbar buttons fill
' client textboxes and ListViews through shared helpers, and edits to the main fields set the
' form's HasChanges flag. ActiveUserInfo supplies the stored KAD list and the AFM used to look up
' cars.
Imports System.Windows.Forms
Imports System.Data.SqlTypes
Imports ClosedXML.Excel
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports MyTaxFriend5.MyTaxFriendModule

Partial Public Class DocumentsPDF
    Inherits System.Windows.Forms.Form

#Region "DECLARATIONS"

#End Region

#Region "EKSOUSIODOTISI ΓΙΑ ΙΣΤΟ ΤΑΞΙΣ"

    ''' <summary>
    ''' Tab 0 is shared by no other document. The tag "eksousiodotisi" is set after the tab switch,
    ''' so the tab and the tag always change together.
    ''' </summary>
    Private Sub DocsOther_EksousiodotisiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsOther_EksousiodotisiToolStripMenuItem.Click
        ActivateOnlyOneTab(0)
        OKToolStripButton.Tag = "eksousiodotisi"
        DisplayWindowTitle("ΕΞΟΥΣΙΟΔΟΤΗΣΗ")
    End Sub

    ''' <summary>
    ''' Setting HasChanges after the helper runs marks the form dirty even if the selection dialog
    ''' was cancelled.
    ''' </summary>
    Private Sub DocsEksousiodotisi_SelectToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsEksousiodotisi_SelectToolStripButton.Click
        SelectUserForTextbox(DocsEksousiodotisi_ActiveClientTextBox)
        HasChanges = True
    End Sub

    Private Sub DocsEksousiodotisi_ClearToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsEksousiodotisi_ClearToolStripButton.Click
        ClearUserFromTextbox(DocsEksousiodotisi_ActiveClientTextBox)
        HasChanges = True
    End Sub

#End Region

#Region "ΥΠΕΥΘΥΝΗ ΔΗΛΩΣΗ ΓΙΑ ΙΣΤΟ ΤΑΞΙΣ"

    ''' <summary>
    ''' Tab 1 holds the free text edited in DocsYD_TextTextBox.
    ''' </summary>
    Private Sub DocsOther_YDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsOther_YDToolStripMenuItem.Click
        ActivateOnlyOneTab(1)
        OKToolStripButton.Tag = "yd"
        DisplayWindowTitle("ΥΠΕΥΘΥΝΗ ΔΗΛΩΣΗ")
    End Sub

#End Region

#Region "ΕΞΟΥΣΙΟΔΟΤΗΣΗ ΑΑΔΕ"

    Private Sub DocsAADEEksousiodotisi_SelectToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADEEksousiodotisi_SelectToolStripButton.Click
        SelectUserForTextbox(DocsAADEEksousiodotisi_ActiveClientTextBox)
        HasChanges = True
    End Sub

    ''' <summary>
    ''' These two other-person handlers touch only the second textbox and leave HasChanges as it
    ''' was, unlike the main client buttons.
    ''' </summary>
    Private Sub DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.Click
        SelectUserForTextbox(DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox)
    End Sub

    Private Sub DocsAADEEksousiodotisi_ClearToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADEEksousiodotisi_ClearToolStripButton.Click
        ClearUserFromTextbox(DocsAADEEksousiodotisi_ActiveClientTextBox)
        HasChanges = True
    End Sub

    Private Sub DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADEEksousiodotisi_ClearOtherPersonToolStripButton.Click
        ClearUserFromTextbox(DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox)
    End Sub

    ''' <summary>
    ''' The other-person group is usable only while the box is checked. Unchecking it disables the
    ''' group but leaves its values in place.
    ''' </summary>
    Private Sub DocsAADEEksousiodotisi_ForOtherCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADEEksousiodotisi_ForOtherCheckBox.CheckedChanged
        AADEEksousiodotisiDetailsOtherPersonGroupBox.Enabled = DocsAADEEksousiodotisi_ForOtherCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Tab 2 is shared with the AFM variant further down. Only the tag and the title tell the two
    ''' uses apart.
    ''' </summary>
    Private Sub DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem.Click
        ActivateOnlyOneTab(2)
        OKToolStripButton.Tag = "eksousiodotisi_aade_kleidarithmos"
        DisplayWindowTitle("ΕΞΟΥΣΙΟΔΟΤΗΣΗ ΑΑΔΕ ΓΙΑ ΚΛΕΙΔΑΡΙΘΜΟ")
    End Sub

#End Region

#Region "ENTYPO D.210"

    ''' <summary>
    ''' Tab 3 hosts the D210 inputs, including the related-persons list and the family-status combo
    ''' handled at the end of the class.
    ''' </summary>
    Private Sub DocsAADE_D210ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADE_D210ToolStripMenuItem.Click
        ActivateOnlyOneTab(3)
        OKToolStripButton.Tag = "aade_d210"
        DisplayWindowTitle("ΕΝΤΥΠΟ Δ210 ΑΑΔΕ")
    End Sub

#End Region

#Region "DOCUMENTS_OTHER - EVENTS"

    Private Sub DocsEksousiodotisi_TextTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsEksousiodotisi_TextTextBox.TextChanged
        HasChanges = True
    End Sub

    Private Sub DocsYD_TextTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsYD_TextTextBox.TextChanged
        HasChanges = True
    End Sub

#End Region

#Region "DOCUMENTS PDF - AADE EKSOUSIODOTISI - EVENTS"

    ''' <summary>
    ''' This reuses tab 2 but stores "eksousiodotisi_aade_afm", so the same fields are read for a
    ''' different document.
    ''' </summary>
    Private Sub DocsAADE_EksousiodotisiAFMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADE_EksousiodotisiAFMToolStripMenuItem.Click
        ActivateOnlyOneTab(2)
        OKToolStripButton.Tag = "eksousiodotisi_aade_afm"
        DisplayWindowTitle("ΕΞΟΥΣΙΟΔΟΤΗΣΗ ΑΑΔΕ ΓΙΑ ΕΚΔΟΣΗ ΑΦΜ")
    End Sub

    ''' <summary>
    ''' Setting DialogResult to Cancel closes a form shown modally and reports cancellation to the
    ''' caller. The method has no Handles clause, so it runs only if it is attached elsewhere.
    ''' </summary>
    Private Sub DocumentsPDF_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then DialogResult = DialogResult.Cancel
    End Sub

#End Region

#Region "DOCUMENTS PDF - GENIKA DHMOU (ΔΗΜΟΣ ΘΕΣΣΑΛΟΝΙΚΗΣ) THESS"

    ''' <summary>
    ''' Tab 4 holds the plate-number field that DocsThesiPlateNumberButton fills.
    ''' </summary>
    Private Sub DocsDT_ThesibyParkpalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsDT_ThesibyParkpalToolStripMenuItem.Click
        ActivateOnlyOneTab(4)
        OKToolStripButton.Tag = "thesi"
        DisplayWindowTitle("ΔΗΜΟΣ ΘΕΣΣΑΛΟΝΙΚΗΣ: THESi")
    End Sub

#End Region

#Region "DOCUMENTS PDF - AADE A.110 - EVENTS"

    Private Sub DocsAADEA110_SelectRepresentantiveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADEA110_SelectRepresentantiveToolStripButton.Click
        SelectUserForTextbox(DocsAADEA110_RepresentantiveTextBox)
    End Sub

    Private Sub DocsAADEA110_ClearRepresentantiveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADEA110_ClearRepresentantiveToolStripButton.Click
        ClearUserFromTextbox(DocsAADEA110_RepresentantiveTextBox)
    End Sub

    ''' <summary>
    ''' Index 3 is the only choice that enables the free-text reason. A cleared selection (-1) or
    ''' indexes 0 to 2 disable it, though any text already typed stays in the box.
    ''' </summary>
    Private Sub DocsAADEA110_ReasonComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADEA110_ReasonComboBox.SelectedIndexChanged
        With DocsAADEA110_ReasonComboBox
            If .SelectedIndex = 3 Then
                DocsAADEA110_ReasonOtherTextBox.Enabled = True
            Else
                DocsAADEA110_ReasonOtherTextBox.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Tab 5 also carries the representative textbox, which is filled and cleared without touching
    ''' HasChanges.
    ''' </summary>
    Private Sub DocsAADE_A110ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADE_A110ToolStripMenuItem.Click
        ActivateOnlyOneTab(5)
        OKToolStripButton.Tag = "aade_a110"
        DisplayWindowTitle("ΕΝΤΥΠΟ Α110 ΑΑΔΕ")
    End Sub

#End Region

#Region "DOCUMENTS PDF - AADE A.010 - EVENTS"

    ''' <summary>
    ''' SelectFromList is a shared dialog, so ClearAll comes first to drop whatever a previous use
    ''' left behind. Then tab page 1 is enabled and shown, and the cars list is filled for the
    ''' active user's AFM.
    ''' </summary>
    Private Sub DocsThesiPlateNumberButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsThesiPlateNumberButton.Click

        With SelectFromList
            .ClearAll()
            .SelectTabControl.TabPages(1).Enabled = True
            .SelectTabControl.SelectedIndex = 1
            FillCarsListView(ActiveUserInfo.AFM, .CarsListView, False)
            ' On OK the first selected item's Text is read as an integer key into CarsInfo. For
            ' example, an item with text "2" puts CarsInfo(2).Plate into the textbox. This assumes
            ' the dialog returns OK only with a selection whose text is numeric.
            If .ShowDialog = DialogResult.OK Then
                DocsThesiPlateNumberTextBox.Text = CarsInfo(CInt(.CarsListView.SelectedItems(0).Text)).Plate
            End If
        End With

    End Sub

    ''' <summary>
    ''' Tab 6 is not shared. Its tag "aade_a010" matches the pattern used by the other form keys.
    ''' </summary>
    Private Sub DocsAADE_A010ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADE_A010ToolStripMenuItem.Click
        ActivateOnlyOneTab(6)
        OKToolStripButton.Tag = "aade_a010"
        DisplayWindowTitle("ΕΝΤΥΠΟ Α010 ΑΑΔΕ")
    End Sub

#End Region

#Region "DOCUMENTS PDF - AADE D211 - EVENTS"

    ''' <summary>
    ''' The cap is checked with = 2, so the list can hold at most two representatives as long as
    ''' items arrive only through this button. The Insert key routes here as well. The wait cursor
    ''' covers the time the selection helper is busy.
    ''' </summary>
    Private Sub DocsAADED211_EkproswpoiAddToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_EkproswpoiAddToolStripButton.Click
        If DocsAADED211_EkproswpoiListView.Items.Count = 2 Then
            MsgBox("Μπορείτε να προσθέσετε έως 2 εκπροσώπους. Αν επιθυμείτε να προσθέσετε επιπλέον, θα πρέπει να δημιουργήσετε νέο έντυπο.", vbInformation, "Όριο")
        Else
            Cursor = Cursors.WaitCursor
            ListaActions_SelectUserForListview(DocsAADED211_EkproswpoiListView, -1)
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Same pattern with a cap of three members: at 3 items the message replaces the selection
    ''' dialog.
    ''' </summary>
    Private Sub DocsAADED211_MeliAddToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_MeliAddToolStripButton.Click
        If DocsAADED211_MeliListView.Items.Count = 3 Then
            MsgBox("Μπορείτε να προσθέσετε έως 3 μέλη. Αν επιθυμείτε να προσθέσετε επιπλέον, θα πρέπει να δημιουργήσετε νέο έντυπο.", vbInformation, "Όριο")
        Else
            Cursor = Cursors.WaitCursor
            ListaActions_SelectUserForListview(DocsAADED211_MeliListView, -1)
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' These delete buttons hand the list to ListsActions_Delete. The Delete key reaches them
    ''' through PerformClick in the KeyUp handlers below.
    ''' </summary>
    Private Sub DocsAADED211_EkproswpoiDeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_EkproswpoiDeleteToolStripButton.Click
        ListsActions_Delete(DocsAADED211_EkproswpoiListView)
    End Sub

    Private Sub DocsAADED211_MeliDeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_MeliDeleteToolStripButton.Click
        ListsActions_Delete(DocsAADED211_MeliListView)
    End Sub

    Private Sub DocsAADED211_KADDeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_KADDeleteToolStripButton.Click
        ListsActions_Delete(DocsAADED211_KADListView)
    End Sub

    Private Sub DocsAADED211_KADAddToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_KADAddToolStripButton.Click
        ' The local shadows the form field under the same name but refers to the same ListView.
        Dim DocsAADED211_KADListView As ListView = Me.DocsAADED211_KADListView
        Dim newKAD As String = InputBox("Γράψτε τον ΚΑΔ σε μορφή ΧΧ.ΧΧ.ΧΧ.ΧΧ.", "ΚΑΔ")
        ' InputBox returns an empty string both for a blank entry and for Cancel, so either one
        ' aborts before anything is added.
        If newKAD = "" Then Exit Sub
        Dim newKADdescription As String = InputBox("Γράψτε την περιγραφή του ΚΑΔ.", "Περιγραφή ΚΑΔ")
        If newKADdescription = "" Then Exit Sub
        Dim isMain As Boolean = False
        ' The main-KAD question is asked only while no item is checked. Once one code is marked as
        ' main, later codes added here are unchecked.
        If DocsAADED211_KADListView.CheckedItems.Count = 0 Then
            If MsgBox("Ο ΚΑΔ αυτός είναι ο κύριος ΚΑΔ;", MsgBoxStyle.Question + vbYesNo, "Κύριος ΚΑΔ") = MsgBoxResult.Yes Then
                isMain = True
            End If
        End If

        ' Column layout: Text is the code, the first subitem is the description, and Checked marks
        ' the main code. This matches the layout built from stored data below.
        Dim lvi As New ListViewItem
        lvi.Text = newKAD
        lvi.SubItems.Add(newKADdescription)
        lvi.Checked = isMain
        DocsAADED211_KADListView.Items.Add(lvi)

    End Sub

#End Region

#Region "DOCUMENTS PDF - AADE D.211"

    Private Sub DocsAADE_D211ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADE_D211ToolStripMenuItem.Click
        ' MsgBox is modal, so the tab switch and tag assignment happen only after the user closes
        ' the notice.
        MsgBox("Λόγω της πολυπλοκότητας του εντύπου και των πολλαπλών χρήσεών του, η αυτόματη συμπλήρωση περιορίζεται σε στοιχεία που υπάρχουν αποθηκευμένα στην εφαρμογή και στα πεδία λιστών. Ελέγξτε το έντυπο που συμπληρώνεται και συμπληρώστε τα υπόλοιπα πεδία που απαιτούνται, ανάλογα με την χρήση του (το έντυπο έχει επεξεργάσιμα πεδία).", vbInformation, "Ενημέρωση")
        ActivateOnlyOneTab(7)
        OKToolStripButton.Tag = "aade_d211"
        DisplayWindowTitle("ΕΝΤΥΠΟ Δ211 ΑΑΔΕ")
    End Sub

    ''' <summary>
    ''' Opens the external KAD search page through OpenExternalLink and leaves the list untouched.
    ''' </summary>
    Private Sub DocsAADED211_KADAnazitisiToolStripLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_KADAnazitisiToolStripLabel.Click
        OpenExternalLink("https://www.taxheaven.gr/codes/kad2026")
    End Sub

    Private Sub DocsAADED211_KADAddExistingToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_KADAddExistingToolStripButton.Click
        ' The list is cleared before the empty check, so a user with no stored KADs ends up with
        ' an empty list rather than the previous contents.
        DocsAADED211_KADListView.Items.Clear()

        With ActiveUserInfo
            If .WorkAddress_KAD = "" Then Exit Sub
            ' Entries are separated by "|", and each entry is "code / description / flag" with
            ' spaces around the slashes. For example, "a / b / ΚΥΡΙΑ|c / d / x" gives two rows,
            ' and only "a" is checked.
            Dim kad() As String = .WorkAddress_KAD.Split("|"c) 'KAD/περιγραφη/κυρια
            For i = 0 To kad.Length - 1
                Dim separator As String() = New String() {" / "}
                ' The separator must match " / " exactly. An entry written as "a/b/c" stays as one
                ' part, and reading splitKAD(1) or splitKAD(2) then throws
                ' IndexOutOfRangeException.
                Dim splitKAD() As String = kad(i).Split(separator, StringSplitOptions.None)
                Dim lvi As New ListViewItem
                lvi.Text = splitKAD(0)
                lvi.SubItems.Add(splitKAD(1))
                If splitKAD(2) = "ΚΥΡΙΑ" Then lvi.Checked = True
                DocsAADED211_KADListView.Items.Add(lvi)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Both guards make the button do nothing without a relationship text or a selection. All
    ''' selected rows receive the same text.
    ''' </summary>
    Private Sub DocsAADED211_EkproswpoiEidosSxesisToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED211_EkproswpoiEidosSxesisToolStripButton.Click
        If DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.Text = "" Then Exit Sub
        If DocsAADED211_EkproswpoiListView.SelectedItems.Count = 0 Then Exit Sub
        With DocsAADED211_EkproswpoiListView
            For i = 0 To .SelectedItems.Count - 1
                ' The relationship lives in subitem index 3. The else branch appends, which puts
                ' the text at index 3 only when the row has exactly three subitems. With fewer, it
                ' lands at a lower index.
                If .SelectedItems(i).SubItems.Count > 3 Then
                    .SelectedItems(i).SubItems(3).Text = DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.Text
                Else
                    .SelectedItems(i).SubItems.Add(DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.Text)
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Routing keys through PerformClick means Insert respects the same two-item cap and wait
    ''' cursor as the toolbar button.
    ''' </summary>
    Private Sub DocsAADED211_EkproswpoiListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DocsAADED211_EkproswpoiListView.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Insert Then DocsAADED211_EkproswpoiAddToolStripButton.PerformClick()
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then DocsAADED211_EkproswpoiDeleteToolStripButton.PerformClick()
    End Sub

    Private Sub DocsAADED211_MeliListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DocsAADED211_MeliListView.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Insert Then DocsAADED211_MeliAddToolStripButton.PerformClick()
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then DocsAADED211_MeliDeleteToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Insert here opens the two InputBox prompts, so the keyboard follows the same abort rules as
    ''' the button.
    ''' </summary>
    Private Sub DocsAADED211_KADListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DocsAADED211_KADListView.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Insert Then DocsAADED211_KADAddToolStripButton.PerformClick()
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then DocsAADED211_KADDeleteToolStripButton.PerformClick()
    End Sub

#End Region

#Region "DOCUMENTS PDF - AADE D.210"

    ''' <summary>
    ''' Mirrors the D211 representatives button: two related persons at most, added with the same -1
    ''' argument to the selection helper.
    ''' </summary>
    Private Sub DocsAADED210_SxetizomenoiAddToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED210_SxetizomenoiAddToolStripButton.Click
        If DocsAADED210_SxetizomenoiListView.Items.Count = 2 Then
            MsgBox("Μπορείτε να προσθέσετε έως 2 σχετιζόμενους. Αν επιθυμείτε να προσθέσετε επιπλέον, θα πρέπει να δημιουργήσετε νέο έντυπο.", vbInformation, "Όριο")
        Else
            Cursor = Cursors.WaitCursor
            ListaActions_SelectUserForListview(DocsAADED210_SxetizomenoiListView, -1)
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub DocsAADED210_SxetizomenoiDeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED210_SxetizomenoiDeleteToolStripButton.Click
        ListsActions_Delete(DocsAADED210_SxetizomenoiListView)
    End Sub

    ''' <summary>
    ''' Same index-3 rule as the D211 relationship button. Appending places the text at index 3 only
    ''' when a row has three subitems.
    ''' </summary>
    Private Sub DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.Click
        If DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.Text = "" Then Exit Sub
        If DocsAADED210_SxetizomenoiListView.SelectedItems.Count = 0 Then Exit Sub
        With DocsAADED210_SxetizomenoiListView
            For i = 0 To .SelectedItems.Count - 1
                If .SelectedItems(i).SubItems.Count > 3 Then
                    .SelectedItems(i).SubItems(3).Text = DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.Text
                Else
                    .SelectedItems(i).SubItems.Add(DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.Text)
                End If
            Next
        End With
    End Sub

    Private Sub DocsAADED210_SxetizomenoiListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DocsAADED210_SxetizomenoiListView.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Insert Then DocsAADED210_SxetizomenoiAddToolStripButton.PerformClick()
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then DocsAADED210_SxetizomenoiDeleteToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' The status combo is enabled only while the box is checked. Unchecking also clears its text,
    ''' so a value chosen earlier does not stay behind in a disabled field.
    ''' </summary>
    Private Sub DocsAADED210_FamilyStatusCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocsAADED210_FamilyStatusCheckBox.CheckedChanged
        DocsAADED210_KatastasiForologoumenouComboBox.Enabled = DocsAADED210_FamilyStatusCheckBox.Checked
        If DocsAADED210_FamilyStatusCheckBox.Checked = False Then
            DocsAADED210_KatastasiForologoumenouComboBox.Text = ""
        End If
    End Sub

#End Region

End Class
