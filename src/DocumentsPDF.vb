' Resets, restores and saves the input fields of a multi-tab documents form. ClearAll blanks every
' tab's controls, leaves no tab enabled and re-sizes the list view columns. FillSavedInfo copies
' values held in outside variables back into the text boxes, and SaveFields copies them out again,
' so the two form a round trip. Person text boxes show surname and first name, while their Tag
' holds the ID used to look the person up in UsersInfo; SelectUserForTextbox fills both from a
' picker dialog.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.IE
Imports OpenQA.Selenium.Support.UI
Imports ClosedXML.Excel
Partial Public Class DocumentsPDF
    Inherits System.Windows.Forms.Form

    Private Sub DocumentsPDF_Load(sender As Object, e As EventArgs)


    End Sub


    Public Sub ClearAll()
        ' No tab index equals -1, so every tab page is disabled and the current selection is left
        ' unchanged.
        ActivateOnlyOneTab(-1)
        DisplayWindowTitle("")
        ' This hide is needed because ActivateOnlyOneTab always ends by making the tab control
        ' visible.
        DocsTabControl.Visible = False
        DocsEksousiodotisi_ActiveClientTextBox.Text = ""
        ' The Tag is cleared along with the Text because SaveFields reads the Tag as the stored
        ' person ID.
        DocsEksousiodotisi_ActiveClientTextBox.Tag = ""
        DocsEksousiodotisi_TextTextBox.Text = ""
        DocsYD_ForeasTextBox.Text = ""
        DocsYD_TextTextBox.Text = ""
        DocsAADEEksousiodotisi_ActiveClientTextBox.Text = ""
        DocsAADEEksousiodotisi_ActiveClientTextBox.Tag = ""
        DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Text = ""
        DocsAADEEksousiodotisi_ActiveClientOtherPersonTextBox.Tag = ""
        DocsAADEEksousiodotisi_ForOtherCheckBox.Checked = False
        ' The other-person group is disabled to match its checkbox, which has just been unchecked.
        AADEEksousiodotisiDetailsOtherPersonGroupBox.Enabled = False
        DocsAADEEksousiodotisi_KeyDeliverCheckBox.Checked = False
        DocsAADED210_AllInfoCheckBox.Checked = False
        DocsAADED210_IDCheckBox.Checked = False
        DocsAADED210_AddressCheckBox.Checked = False
        DocsAADED210_FamilyStatusCheckBox.Checked = False
        DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.SelectedIndex = -1
        DocsAADED210_ForologikosCheckBox.Checked = False
        DocsAADED210_ForologikosNotCheckBox.Checked = False
        DocsAADED210_ForologikosOnlyDocumentsCheckBox.Checked = False
        DocsAADED210_ResidencePermitTypeComboBox.SelectedIndex = -1
        DocsAADED210_KatastasiForologoumenouComboBox.SelectedIndex = -1
        DocsAADED210_KatastasiForologoumenouComboBox.Enabled = False
        
        With DocsAADED210_SxetizomenoiListView
            .BeginUpdate()
            .Items.Clear()
            ' A zero width hides the first column. The other three columns share 90% of the list
            ' width: a 500-pixel list gives 100, 200 and 150.
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.2
            .Columns(2).Width = .Width * 0.4
            .Columns(3).Width = .Width * 0.3
            .EndUpdate()
        End With


        DocsThesiCardNumberTextBox.Text = ""

        DocsThesiDocTypeComboBox.SelectedIndex = -1
        DocsThesiPlateNumberTextBox.Text = ""
        DocsThesiZwniComboBox.SelectedIndex = -1

        ' These reset to the first entry instead of -1, so each combo box must hold at least one
        ' item or WinForms throws.
        DocsAADEA110_RoleComboBox.SelectedIndex = 0

        DocsAADEA110_ReasonComboBox.SelectedIndex = 0
        DocsAADEA110_ReasonOtherTextBox.Text = ""
        DocsAADEA110_ExplainTextBox.Text = ""
        DocsAADEA110_RepresentantiveTextBox.Text = ""
        DocsAADEA110_RepresentantiveTextBox.Tag = ""

        DocsAADED211_AitiaDiakopisComboBox.SelectedIndex = -1
        DocsAADED211_AitiaMetavolisComboBox.SelectedIndex = -1
        DocsAADED211_DilwsiDateTimePicker.Value = Date.Now
        DocsAADED211_FillEdraCheckBox.Checked = False
        DocsAADED211_FillEpikoinwniaCheckBox.Checked = False
        ' This is the only checkbox reset to checked rather than cleared.
        DocsAADED211_IsFysikoProswpoCheckBox.Checked = True
        DocsAADED211_MorfiMiFysikouComboBox.SelectedIndex = -1
        DocsAADED211_ProeleusiEnarxisComboBox.SelectedIndex = -1
        DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.SelectedIndex = -1
        With DocsAADED211_EkproswpoiListView
            .BeginUpdate()
            .Items.Clear()
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.2
            .Columns(2).Width = .Width * 0.4
            .Columns(3).Width = .Width * 0.3
            .EndUpdate()
        End With
        With DocsAADED211_MeliListView
            .BeginUpdate()
            .Items.Clear()
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.3
            .Columns(2).Width = .Width * 0.6
            .EndUpdate()
        End With
        ' No column is hidden here, and 90% of the width is split 30/60.
        With DocsAADED211_KADListView
            .BeginUpdate()
            .Items.Clear()
            .Columns(0).Width = .Width * 0.3
            .Columns(1).Width = .Width * 0.6
            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' An empty name gives the plain title. Otherwise the title adds the document name and the
    ''' active user's surname and first name, as in "Έντυπα - X [Surname Name]".
    ''' </summary>
    Private Sub DisplayWindowTitle(thedoc As String)
        If thedoc = "" Then
            Me.Text = "Έντυπα"
        Else
            Me.Text = "Έντυπα - " & thedoc & " [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "]"
        End If

    End Sub
    ''' <summary>
    ''' Only the page at tabindex stays enabled. For -1 or any out-of-range index, every page is
    ''' disabled and nothing is selected.
    ''' </summary>
    Private Sub ActivateOnlyOneTab(tabindex As Integer)
        With DocsTabControl
            .Visible = False
            For i As Integer = 0 To .TabCount - 1
                If i = tabindex Then
                    .TabPages(i).Enabled = True
                Else
                    .TabPages(i).Enabled = False
                End If
            Next
            .Visible = True
            If tabindex > -1 Then
                .SelectedIndex = tabindex
            End If
        End With
    End Sub

    Public Sub FillSavedInfo()
        DocsYD_TextTextBox.Text = YDText
        DocsEksousiodotisi_TextTextBox.Text = EksousiodotisiText
        ' A person box is filled only when an ID is stored; otherwise it keeps whatever text it
        ' already has.
        If EksousiodotisiPersonID <> "" Then
            DocsEksousiodotisi_ActiveClientTextBox.Text = UsersInfo(EksousiodotisiPersonID).Eponimo & " " & UsersInfo(EksousiodotisiPersonID).Onoma
            DocsEksousiodotisi_ActiveClientTextBox.Tag = EksousiodotisiPersonID
        End If
        If AADEEksousiodotisiPersonID <> "" Then
            DocsAADEEksousiodotisi_ActiveClientTextBox.Text = UsersInfo(AADEEksousiodotisiPersonID).Eponimo & " " & UsersInfo(AADEEksousiodotisiPersonID).Onoma
            DocsAADEEksousiodotisi_ActiveClientTextBox.Tag = AADEEksousiodotisiPersonID
        End If
    End Sub

    Public Sub SaveFields()
        ' Tag is an Object. If it was never set, the variable gets Nothing, and in VB Nothing
        ' compares equal to "", so FillSavedInfo treats it as no person.
        EksousiodotisiPersonID = DocsEksousiodotisi_ActiveClientTextBox.Tag
        AADEEksousiodotisiPersonID = DocsAADEEksousiodotisi_ActiveClientTextBox.Tag
        YDText = DocsYD_TextTextBox.Text
        EksousiodotisiText = DocsEksousiodotisi_TextTextBox.Text
    End Sub

    ''' <summary>
    ''' Opens the shared SelectFromList form modally on its third tab, after filling its user list.
    ''' The wait cursor is shown until the dialog closes.
    ''' </summary>
    Private Sub SelectUserForTextbox(thetextbox As TextBox)
        Me.Cursor = Cursors.WaitCursor
        With SelectFromList
            .ClearAll()
            .Users_TabPage.Enabled = True
            .SelectTabControl.SelectedIndex = 2
            .FillUsers("")
            If .ShowDialog() = DialogResult.OK Then
                ' The first selected item's text is used as the user ID, so an OK result assumes
                ' an item is selected. On cancel, the text box is left untouched.
                thetextbox.Text = UsersInfo(.UsersListView.SelectedItems(0).Text).Eponimo & " " & UsersInfo(.UsersListView.SelectedItems(0).Text).Onoma
                thetextbox.Tag = .UsersListView.SelectedItems(0).Text
            End If


        End With
        Me.Cursor = Cursors.Default
    End Sub

End Class
