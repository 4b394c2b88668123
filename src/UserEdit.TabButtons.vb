' Event handlers for the user edit form's toolbar buttons, IBAN box and date pickers, mostly
' pulling a person's data from outside services or from pasted text into the form. Several share
' one review pattern: UserEdit_Fields is cleared, loaded with the form's current values, a fetch
' runs, rows are colorized and diff-checked, and only if that dialog returns OK are values copied
' back into the form. Shared state carries the work: ActiveUserInfo is set from UsersInfo before
' service calls, ChildrenInfo is one list holding every parent's children keyed by AMKA plus
' AFMOwner, and HasChanges marks the form dirty. The date 1/1/1900 serves as the blank date for
' the pickers and in the child merge.
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.Win32
Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the review pattern with UserEdit_Fields in "home" mode around SeleniumOps_RentalAADE;
    ''' declining the review leaves the form's fields untouched.
    ''' </summary>
    Private Sub RentalGetFromAADEToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RentalGetFromAADEToolStripButton.Click
        ' Clearing comes first and the old values are loaded before the fetch, so ColorizeListview
        ' and CheckDiffItems run only on rows from this run.
        UserEdit_Fields.ClearlAll("home")

        Call FillOldFieldsToUserEditFieldsListview()

        Call SeleniumOps_RentalAADE()

        UserEdit_Fields.ColorizeListview()

        UserEdit_Fields.CheckDiffItems()
        If UserEdit_Fields.ShowDialog() = DialogResult.OK Then
            FillNewFieldsFromUserEditFieldsListview()
        End If

        ' Set whatever the dialog returned, so even a declined review marks the form as changed.
        HasChanges = True
    End Sub
    ''' <summary>
    ''' The value-change and focus handlers of each date picker both call RestoreDateFormat, so any
    ''' edit or entry into a picker goes through the same step as the disability pickers below.
    ''' </summary>
    Private Sub UserHmerominiaThanatouDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UserHmerominiaThanatouDateTimePicker.ValueChanged
        Call RestoreDateFormat(UserHmerominiaThanatouDateTimePicker)
    End Sub
    Private Sub UserHmerominiaThanatouDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles UserHmerominiaThanatouDateTimePicker.GotFocus
        Call RestoreDateFormat(UserHmerominiaThanatouDateTimePicker)
    End Sub
    ''' <summary>
    ''' The bank lookup runs only for non-empty text starting with "GR"; any other prefix, or an
    ''' empty box, leaves the bank combo as it was.
    ''' </summary>
    Private Sub UserIBANTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserIBANTextBox.LostFocus
        With UserIBANTextBox
            If .Text <> "" And .Text.StartsWith("GR") Then
                UserBankNameComboBox.Text = GetBankFromIBAN(.Text)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Delegates entirely to SeleniumOps_AADEGetPlates, with no selection check, unlike the two car
    ''' handlers below.
    ''' </summary>
    Private Sub UserCarInfo_AADEGetPlatesToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserCarInfo_AADEGetPlatesToolStripButton.Click
        Call SeleniumOps_AADEGetPlates()
    End Sub
    Private Sub UserCarInfo_GovInfoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserCarInfo_GovInfoToolStripButton.Click
        ' With no car row selected the click does nothing and shows no message.
        If UserCarsInfoListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Call SeleniumOps_GovGRCarInfo()

    End Sub
    Private Sub UserCarInfo_LoadHICInfoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserCarInfo_LoadHICInfoToolStripButton.Click
        ' Same selection guard as the GovInfo button; nothing happens without a selected car.
        If UserCarsInfoListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Call SeleniumOps_InsuranceInfo()
    End Sub
    Private Sub UserChildrenInfo_OpenA21ToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UserChildrenInfo_OpenA21ToolStripButton.Click

        ' GetUserIndexsbyAFM returns -1 for an AFM not yet in UsersInfo, so a user that has not
        ' been saved gets a silent no-op.
        If GetUserIndexsbyAFM(UserAFMTextBox.Text) > -1 Then

            ' ActiveUserInfo is set before the service checks because StartWebServicebyTag
            ' receives only a tag, not the user.
            ActiveUserInfo = UsersInfo(GetUserIndexsbyAFM(UserAFMTextBox.Text))

            ' A failed "taxisnet" pass stops here, before any web service starts.
            If Not MainWindow.ServicesControlCenterPass("taxisnet") Then
                Exit Sub
            End If
            MainWindow.StartWebServicebyTag("OPEKA_A21")

        End If

    End Sub
    ''' <summary>
    ''' Parses text the user pastes into the PasteText dialog: the text is split into lines on
    ''' vbNewLine and each line into cells on tabs, a cell matching a known label takes its value
    ''' from the next cell, and the resulting child is merged into ChildrenInfo for this user.
    ''' </summary>
    Private Sub UserChildrenInfo_GetInfoFromA21viewToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UserChildrenInfo_GetInfoFromA21viewToolStripButton.Click

        Dim ApotelesmaText As String = ""
        Dim CurrentSchoolName As String = ""
        Dim NewChildData As New DataChildren
        With PasteText
            .ClearAll()
            ' A missing or unreadable guide image is ignored; the paste dialog still opens, only
            ' without its picture.
            Try
                .PastePictureBox.Image = Image.FromFile(RealDirectoryPath() & "screens\paste_a21childview.png")
            Catch ex As Exception

            End Try

            If .ShowDialog() = DialogResult.OK Then
                ApotelesmaText = .PasteTextTextBox.Text
            End If
        End With

        ' Cancelling the dialog or pasting nothing leaves ChildrenInfo untouched.
        If ApotelesmaText = "" Then
            Exit Sub
        End If

        Dim SplitResult As String() = Split(ApotelesmaText, vbNewLine)
        Try
            For k1 As Integer = 0 To SplitResult.Length - 1
                Dim SplitSplitResult As String() = Split(SplitResult(k1), vbTab)
                ' Lines without a tab hold no label/value pair and are skipped.
                If SplitSplitResult.Length > 1 Then
                    For k2 As Integer = 0 To SplitSplitResult.Length - 1

                        ' Labels are compared after Trim and the value is always cell k2 + 1; a
                        ' label standing in the last cell of a line makes that index run past the
                        ' array, which the Catch below reports before abandoning the whole paste.
                        If SplitSplitResult(k2).Trim = "ΑΜΚΑ" Then
                            NewChildData.AMKA = SplitSplitResult(k2 + 1).Trim
                        End If

                        If SplitSplitResult(k2).Trim = "ΑΦΜ" Then
                            NewChildData.AFM = SplitSplitResult(k2 + 1).Trim
                        End If

                        ' A value of "ΑΠ" is stored as empty, which lets the Latin-script row that
                        ' follows fill the name; e.g. Επώνυμο = ΑΠ then Επώνυμο (Λατινικά) = ABC
                        ' gives Surname ABC, while a real Greek value is kept because the Latin
                        ' row only fills an empty field.
                        If SplitSplitResult(k2).Trim = "Επώνυμο" Then
                            If SplitSplitResult(k2 + 1).Trim <> "ΑΠ" Then
                                NewChildData.Surname = SplitSplitResult(k2 + 1).Trim
                            Else
                                NewChildData.Surname = ""
                            End If
                        End If

                        If SplitSplitResult(k2).Trim = "Επώνυμο (Λατινικά)" Then
                            If NewChildData.Surname = "" Then NewChildData.Surname = SplitSplitResult(k2 + 1).Trim
                        End If

                        If SplitSplitResult(k2).Trim = "Όνομα" Then
                            If SplitSplitResult(k2 + 1).Trim <> "ΑΠ" Then
                                NewChildData.Firstname = SplitSplitResult(k2 + 1).Trim
                            Else
                                NewChildData.Firstname = ""
                            End If
                        End If

                        If SplitSplitResult(k2).Trim = "Όνομα (Λατινικά)" Then
                            If NewChildData.Firstname = "" Then NewChildData.Firstname = SplitSplitResult(k2 + 1).Trim
                        End If

                        ' Parents' names take the same "ΑΠ" rule but have no Latin fallback, so
                        ' they end up empty.
                        If SplitSplitResult(k2).Trim = "Όνομα Πατέρα" Then
                            If SplitSplitResult(k2 + 1).Trim <> "ΑΠ" Then
                                NewChildData.FathersName = SplitSplitResult(k2 + 1).Trim
                            Else
                                NewChildData.FathersName = ""
                            End If
                        End If

                        If SplitSplitResult(k2).Trim = "Όνομα Μητέρας" Then
                            If SplitSplitResult(k2 + 1).Trim <> "ΑΠ" Then
                                NewChildData.MothersName = SplitSplitResult(k2 + 1).Trim
                            Else
                                NewChildData.MothersName = ""
                            End If
                        End If

                        ' IsDate and CDate parse under the current culture; a value they reject
                        ' leaves BirthDate as it was on the new DataChildren.
                        If SplitSplitResult(k2).Trim = "Ημ. Γέννησης" Then
                            If IsDate(SplitSplitResult(k2 + 1).Trim) Then
                                NewChildData.BirthDate = CDate(SplitSplitResult(k2 + 1).Trim)
                            End If
                        End If

                        ' The school code is remembered and prefixed onto the school name, e.g.
                        ' code 1234 and name Lyceum give SchoolName "1234-Lyceum"; if the name row
                        ' comes before the code row, SchoolName holds the name alone.
                        If SplitSplitResult(k2).Trim = "Κωδικός Σχολείου / Σχολής" Then
                            CurrentSchoolName = SplitSplitResult(k2 + 1).Trim
                        End If

                        If SplitSplitResult(k2).Trim = "Αριθμός Μαθητή" Then
                            NewChildData.SchoolID = SplitSplitResult(k2 + 1).Trim
                        End If

                        If SplitSplitResult(k2).Trim = "Σχολείο / Σχολή" Then
                            If CurrentSchoolName = "" Then
                                CurrentSchoolName = SplitSplitResult(k2 + 1).Trim
                            Else
                                CurrentSchoolName = CurrentSchoolName & "-" & SplitSplitResult(k2 + 1).Trim
                            End If
                            NewChildData.SchoolName = CurrentSchoolName
                        End If
                        If SplitSplitResult(k2).Trim = "Τάξη" Then
                            NewChildData.SchoolClass = SplitSplitResult(k2 + 1).Trim
                        End If

                        If SplitSplitResult(k2).Trim = "Αριθμός Ακαδημαϊκής Ταυτότητας" Then
                            NewChildData.UniversityID = SplitSplitResult(k2 + 1).Trim
                        End If

                    Next
                End If
            Next

        Catch ex As Exception
            MsgBox("Πρόβλημα κατά την επεξεργασία του κειμένου", 0 + 16, "Λάθος")
            Exit Sub
        End Try

        ' AMKA is the key for the merge below, so a paste without it is rejected.
        If NewChildData.AMKA = "" Then
            MsgBox("Δεν αναγνωρίστηκε ΑΜΚΑ. Η διαδικασία θα διακοπεί", 0 + 16, "Λάθος")
            Exit Sub
        End If

        ' Match is by AMKA and this user's AFM; each field of the existing record is replaced only
        ' when NewChildData holds a real value, with an empty string, -1 or 1/1/1900 counting as
        ' not supplied, so a partial paste never blanks stored data.
        If GetChildIndexbyAMKAandParentAFM(NewChildData.AMKA, UserAFMTextBox.Text) <> -1 Then
            With ChildrenInfo.Item(GetChildIndexbyAMKAandParentAFM(NewChildData.AMKA, UserAFMTextBox.Text))
                .Surname = If(String.IsNullOrEmpty(NewChildData.Surname), .Surname, NewChildData.Surname)
                .Firstname = If(String.IsNullOrEmpty(NewChildData.Firstname), .Firstname, NewChildData.Firstname)
                .FathersName = If(String.IsNullOrEmpty(NewChildData.FathersName), .FathersName, NewChildData.FathersName)
                .MothersName = If(String.IsNullOrEmpty(NewChildData.MothersName), .MothersName, NewChildData.MothersName)
                .Gender = If(NewChildData.Gender = -1, .Gender, NewChildData.Gender)
                .BirthDate = If(NewChildData.BirthDate = #1/1/1900#, .BirthDate, NewChildData.BirthDate)
                .AFM = If(String.IsNullOrEmpty(NewChildData.AFM), .AFM, NewChildData.AFM)
                .EducationType = If(NewChildData.EducationType = -1, .EducationType, NewChildData.EducationType)
                .UniversityID = If(String.IsNullOrEmpty(NewChildData.UniversityID), .UniversityID, NewChildData.UniversityID)
                .IEKRegistrationDate = If(NewChildData.IEKRegistrationDate = #1/1/1900#, .IEKRegistrationDate, NewChildData.IEKRegistrationDate)
                .SchoolID = If(String.IsNullOrEmpty(NewChildData.SchoolID), .SchoolID, NewChildData.SchoolID)
                .SchoolName = If(String.IsNullOrEmpty(NewChildData.SchoolName), .SchoolName, NewChildData.SchoolName)
                .SchoolClass = If(String.IsNullOrEmpty(NewChildData.SchoolClass), .SchoolClass, NewChildData.SchoolClass)
                .SchoolEndDate = If(NewChildData.SchoolEndDate = #1/1/1900#, .SchoolEndDate, NewChildData.SchoolEndDate)

                ' When the spouse holds the same child, the spouse's record is replaced by a copy
                ' of this merged record with AFMOwner set to the spouse, so both parents end up
                ' with the same details.
                If UserAFMSizigouTextBox.Text <> "" Then
                    If GetChildIndexbyAMKAandParentAFM(.AMKA, UserAFMSizigouTextBox.Text) <> -1 Then
                        ' CloneExcept skips AFMOwner, which is set on the copy right after
                        ' removing the spouse's old record.
                        Dim TempChildDatas As DataChildren = .CloneExcept({"AFMOwner"})
                        ChildrenInfo.RemoveAt(GetChildIndexbyAMKAandParentAFM(.AMKA, UserAFMSizigouTextBox.Text))
                        TempChildDatas.AFMOwner = UserAFMSizigouTextBox.Text
                        ChildrenInfo.Add(TempChildDatas)
                    End If
                End If

            End With
        Else
            ' A child not yet linked to this user is added under this user's AFM only; the
            ' spouse's list is not touched on this path.
            NewChildData.AFMOwner = UserAFMTextBox.Text
            ChildrenInfo.Add(NewChildData)
        End If

        ' Refreshes the list view from ChildrenInfo, filtered by this user's AFM.
        Call FillChildrenListView(UserAFMTextBox.Text, UserChildrenInfoListView)

    End Sub
    ''' <summary>
    ''' Copies every child owned by the spouse's AFM to this user, first removing any record this
    ''' user already has with the same AMKA so each AMKA appears once per parent.
    ''' </summary>
    Private Sub UserChildrenInfo_InsertChildrenofSoulmateToolStripButton_Click(sender As Object, e As EventArgs) Handles UserChildrenInfo_InsertChildrenofSoulmateToolStripButton.Click
        If UserAFMSizigouTextBox.Text = "" Then Exit Sub
        Cursor = Cursors.WaitCursor

        If ChildrenInfo.Count > 0 Then
            ' The loop bounds are fixed at the start, so clones appended to the end of
            ' ChildrenInfo lie past the starting index and are never visited.
            For K = ChildrenInfo.Count - 1 To 0 Step -1
                If ChildrenInfo.Item(K).AFMOwner = UserAFMSizigouTextBox.Text Then
                    ' The clone drops AFMOwner and is re-owned by this user, leaving the spouse's
                    ' own record in place.
                    Dim TempChildDatas As DataChildren = ChildrenInfo.Item(K).CloneExcept({"AFMOwner"})
                    If GetChildIndexbyAMKAandParentAFM(ChildrenInfo.Item(K).AMKA, UserAFMTextBox.Text) <> -1 Then
                        ChildrenInfo.RemoveAt(GetChildIndexbyAMKAandParentAFM(ChildrenInfo.Item(K).AMKA, UserAFMTextBox.Text))
                    End If
                    TempChildDatas.AFMOwner = UserAFMTextBox.Text
                    ChildrenInfo.Add(TempChildDatas)
                End If
            Next
        End If

        Call FillChildrenListView(UserAFMTextBox.Text, UserChildrenInfoListView)
        Cursor = Cursors.Default

    End Sub
    Private Sub UnemployedGetFromDYPAToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnemployedGetFromDYPAToolStripButton.Click
        ' OK.Tag holds the user's index in UsersInfo, and -1 means a user not yet saved, which
        ' gets the message below instead.
        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(CInt(OK.Tag))
            ' The DYPA routine is given no arguments; its results are read back from
            ' ActiveUserInfo into the controls on the following lines.
            MainWindow.SeleniumOps_DYPAStoixeiaAnergias()
            UserAMOAEDTextBox.Text = ActiveUserInfo.OAED_Number

            UserUnemployedOAEDDepartmentTextBox.Text = ActiveUserInfo.Work_Unemployed_OAEDDepartment
            UserUnemployedOAEDCardTextBox.Text = ActiveUserInfo.Work_Unemployed_OAEDCardID
            ' FillDateValueOrBlank is used for the card dates so a sentinel date shows as a blank
            ' picker instead of a real date.
            Call FillDateValueOrBlank(ActiveUserInfo.Work_Unemployed_OAEDCardStartDate, UserUnemployedOAEDCardStartDateTimePicker)
            Call FillDateValueOrBlank(ActiveUserInfo.Work_Unemployed_OAEDCardExpireDate, UserUnemployedOAEDCardEndDateTimePicker)

            HasChanges = True
            Me.Focus()
        Else
            MsgBox("Η λειτουργία αυτή δεν είναι διαθέσιμη σε νέα καρτέλα χρήστη. Παρακαλώ αποθηκεύστε τον νέο χρήστη και ξαναπροσπαθήστε.", 0 + 16, "Νέος χρήστης")
        End If
    End Sub
    Private Sub UserChildrenInfo_GetGovFoitisiToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChildrenInfo_GetGovFoitisiToolStripButton.Click
        Call SeleniumOps_Child_GovFoitisi()
    End Sub
    Private Sub Clear_UserDisabilityFromButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserDisabilityFromButton.Click
        ' Passes the 1/1/1900 sentinel so the picker shows as blank; the child merge above reads
        ' the same date as "no date".
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserDisabilityFromDateTimePicker)
    End Sub
    Private Sub Clear_UserDisabilityToButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserDisabilityToButton.Click
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserDisabilityToDateTimePicker)
    End Sub
    Private Sub UserDisabilityFromDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UserDisabilityFromDateTimePicker.ValueChanged
        Call RestoreDateFormat(UserDisabilityFromDateTimePicker)
    End Sub
    Private Sub UserDisabilityToDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UserDisabilityToDateTimePicker.ValueChanged
        Call RestoreDateFormat(UserDisabilityToDateTimePicker)
    End Sub
    Private Sub UserDisabilityFromDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles UserDisabilityFromDateTimePicker.GotFocus
        Call RestoreDateFormat(UserDisabilityFromDateTimePicker)
    End Sub
    Private Sub UserDisabilityToDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles UserDisabilityToDateTimePicker.GotFocus
        Call RestoreDateFormat(UserDisabilityToDateTimePicker)
    End Sub
    Private Sub UserDisability_ClearToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UserDisability_ClearToolStripButton.Click
        ' Reuses the per-date clear buttons through PerformClick so the blanking of the disability
        ' dates happens in one place.
        UserDisabilityLevelNumericUpDown.Value = 0
        Clear_UserDisabilityFromButton.PerformClick()
        Clear_UserDisabilityToButton.PerformClick()
        UserDisabilityActiveCheckBox.Checked = False
    End Sub
    Private Sub UseBasicInfo_GetAM_EFKAToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseBasicInfo_GetAM_EFKAToolStripButton.Click
        ' Refresh paints the wait window before the SeleniumOps call starts, since that call holds
        ' the UI thread.
        Wait.Show()
        Wait.Refresh()
        Call SeleniumOps_GetAMtewsEFKA()
        Wait.Close()
        HasChanges = True
        ' Activate and Focus bring this form back to the front after the wait window closes.
        Call Activate()
        Me.Focus()
    End Sub
    Private Sub ClearKatoikiaInfoToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearKatoikiaInfoToolStripButton.Click
        ' Clears the home address fields; UserHomeIsSoulmateCheckBox keeps its state.
        UserKatoikiaOdosTextBox.Text = ""
        UserKatoikiaArithmosTextBox.Text = ""
        UserKatoikiaPerioxiTextBox.Text = ""
        UserKatoikiaPoliTextBox.Text = ""
        UserKatoikiaStatheroTextBox.Text = ""
        UserKatoikiaTKTextBox.Text = ""
        UserElectricityNumberTextBox.Text = ""
        UserHomeSizeNumericUpDown.Value = 0

    End Sub
    Private Sub Clear_UserEpidomaKEAToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserEpidomaKEAToolStripButton.Click
        UserEpidomaKEAAitisiNoTextBox.Text = ""
        ' Both SelectedIndex and Text are reset so neither a list choice nor typed text remains in
        ' the combo.
        UserEpidomaKEAStateComboBox.SelectedIndex = -1
        UserEpidomaKEAStateComboBox.Text = ""
        ' Benefit dates are blanked through their clear buttons, which pass the 1/1/1900 sentinel.
        Clear_UserEpidomaKEAFromButton.PerformClick()
        Clear_UserEpidomaKEAToButton.PerformClick()
        UserEpidomaKEAMoneyNumericUpDown.Value = 0
        UserEpidomaKEAInfoDateToolStripLabel.Text = ""
    End Sub
    Private Sub Clear_UserEpidomaStegasiToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserEpidomaStegasiToolStripButton.Click
        UserEpidomaStegasiAitisiNoTextBox.Text = ""
        UserEpidomaStegasiStateComboBox.SelectedIndex = -1
        UserEpidomaStegasiStateComboBox.Text = ""
        ' Same clearing steps as the KEA group, applied to the Stegasi controls.
        Clear_UserEpidomaStegasiFromButton.PerformClick()
        Clear_UserEpidomaStegasiToButton.PerformClick()
        UserEpidomaStegasiMoneyNumericUpDown.Value = 0
        UserEpidomaStegasiInfoDateToolStripLabel.Text = ""
    End Sub
    Private Sub Clear_UserEpidomaKOTToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserEpidomaKOTToolStripButton.Click
        UserEpidomaKOTAitisiNoTextBox.Text = ""
        UserEpidomaKOTStateComboBox.SelectedIndex = -1
        UserEpidomaKOTStateComboBox.Text = ""
        ' KOT has a single creation date plus a category combo, cleared the same way as the state
        ' combo.
        Clear_UserEpidomaKOTCreateDateButton.PerformClick()
        UserEpidomaKOTCategoryComboBox.SelectedIndex = -1
        UserEpidomaKOTCategoryComboBox.Text = ""
        UserEpidomaKOTInfoDateToolStripLabel.Text = ""
    End Sub
    ''' <summary>
    ''' Delegates to SeleniumOps_OPEKA_Stegasi with no selection or credential check here.
    ''' </summary>
    Private Sub UserEpidomaStegasiGetOPEKAToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UserEpidomaStegasiGetOPEKAToolStripButton.Click
        Call SeleniumOps_OPEKA_Stegasi()
    End Sub
    Private Sub Clear_UserEpidomaKEAFromButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserEpidomaKEAFromButton.Click
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaKEAFromDateTimePicker)
    End Sub
    Private Sub Clear_UserEpidomaKEAToButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserEpidomaKEAToButton.Click
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaKEAToDateTimePicker)
    End Sub
    Private Sub Clear_UserEpidomaStegasiFromButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserEpidomaStegasiFromButton.Click
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaStegasiFromDateTimePicker)
    End Sub
    Private Sub Clear_UserEpidomaStegasiToButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserEpidomaStegasiToButton.Click
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaStegasiToDateTimePicker)
    End Sub
    Private Sub Clear_UserEpidomaKOTCreateDateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear_UserEpidomaKOTCreateDateButton.Click
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaKOTCreateDateDateTimePicker)
    End Sub
    Private Sub UserEpidomaKEAGetOPEKAToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserEpidomaKEAGetOPEKAToolStripButton.Click
        Call SeleniumOps_OPEKA_KEA()
    End Sub
    Private Sub UserEpidomaKOTGetOPEKAToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserEpidomaKOTGetOPEKAToolStripButton.Click
        Call SeleniumOps_OPEKA_KOT()
    End Sub
    ''' <summary>
    ''' Copies the spouse's home address into this form and ticks UserHomeIsSoulmateCheckBox to show
    ''' where it came from.
    ''' </summary>
    Private Sub InsertHomeDetailsSoulmateToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InsertHomeDetailsSoulmateToolStripButton.Click
        ' Only street and number trigger the overwrite prompt; other filled address fields are
        ' replaced without asking.
        If UserKatoikiaOdosTextBox.Text <> "" Or
            UserKatoikiaArithmosTextBox.Text <> "" Then
            If MsgBox("Υπάρχει ήδη συμπληρωμένη διεύθυνση. Θέλετε να αντικαταστήσετε τα στοιχεία κατοικίας;", vbQuestion + vbYesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub
        End If

        If UserAFMSizigouTextBox.Text = "" Then
            MsgBox("Δεν υπάρχουν στοιχεία συζύγου.", 0 + 16, "Όχι ΑΦΜ συζύγου")
            Exit Sub
        End If

        ' The spouse must already exist in UsersInfo; an AFM typed in but not saved as a user
        ' gives the "unknown spouse" message.
        Dim TempIndex As Integer = GetUserIndexsbyAFM(UserAFMSizigouTextBox.Text)
        If TempIndex = -1 Then
            MsgBox("Δεν βρέθηκαν στοιχεία συζύγου.", 0 + 16, "Άγνωστος σύζυγος")
            Exit Sub
        End If
        UserKatoikiaOdosTextBox.Text = UsersInfo(TempIndex).HomeAddress_Street
        UserKatoikiaArithmosTextBox.Text = UsersInfo(TempIndex).HomeAddress_Number
        UserKatoikiaPerioxiTextBox.Text = UsersInfo(TempIndex).HomeAddress_Area
        UserKatoikiaTKTextBox.Text = UsersInfo(TempIndex).HomeAddress_TK
        UserKatoikiaPoliTextBox.Text = UsersInfo(TempIndex).HomeAddress_City
        UserElectricityNumberTextBox.Text = UsersInfo(TempIndex).HomeAddress_ElectricityNumber
        ' Assigning to a NumericUpDown throws if the spouse's size lies outside the control's
        ' Minimum to Maximum range.
        UserHomeSizeNumericUpDown.Value = UsersInfo(TempIndex).HomeAddress_Size
        UserHomeIsSoulmateCheckBox.Checked = True
    End Sub
    ''' <summary>
    ''' Full Taxisnet retrieval: needs both credential boxes filled, runs the review pattern in
    ''' "full" mode, and reviews and marks changes only when SeleniumOps_AADENewInfo returns True.
    ''' </summary>
    Private Sub GetAADEInfo_AllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetAADEInfo_AllToolStripMenuItem.Click
        ' Checked before anything is cleared, so missing credentials leave the fields dialog and
        ' the form as they were.
        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Για τη διαδικασία αυτή χρειάζονται τα στοιχεία ταυτοποίησης στο Taxisnet (Όνομα Χρήστη και Κωδικός Πρόσβασης). Παρακαλώ συμπληρώστε τα πεδία αυτά στην καρτέλα ''Κωδικοί'' και ξαναπροσπαθήστε.", 0 + 16, "Ελλιπή στοιχεία")
            Exit Sub
        End If

        UserEdit_Fields.ClearlAll("full")

        Call FillOldFieldsToUserEditFieldsListview()
        If SeleniumOps_AADENewInfo() Then
            UserEdit_Fields.ColorizeListview()
            UserEdit_Fields.CheckDiffItems()
            If UserEdit_Fields.ShowDialog() = DialogResult.OK Then
                Call FillNewFieldsFromUserEditFieldsListview()
                ' Switches to the first tab after accepting so the user sees the updated main
                ' details.
                UserEditTabControl.SelectedIndex = 0 'Κύρια στοιχεία
            End If
            ' Set whenever the fetch succeeded, even if the review was declined.
            HasChanges = True
        End If

    End Sub
    ''' <summary>
    ''' Faster Taxisnet retrieval that runs through the FirefoxWebBrowser dialog instead of a direct
    ''' SeleniumOps call, reviewing the results only if that dialog returns OK.
    ''' </summary>
    Private Sub GetAADEInfo_FastToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetAADEInfo_FastToolStripMenuItem.Click
        If UserTaxisUsernameTextBox.Text = "" Or UserTaxisPasswordTextBox.Text = "" Then
            MsgBox("Για τη διαδικασία αυτή χρειάζονται τα στοιχεία ταυτοποίησης στο Taxisnet (Όνομα Χρήστη και Κωδικός Πρόσβασης). Παρακαλώ συμπληρώστε τα πεδία αυτά στην καρτέλα ''Κωδικοί'' και ξαναπροσπαθήστε.", 0 + 16, "Ελλιπή στοιχεία")
            Exit Sub
        End If

        ' CallerForm is set before DisplayWait so the wait window is tied to this form.
        Wait.CallerForm = Me
        Call Wait.DisplayWait("getinfo", False)

        UserEdit_Fields.ClearlAll("full")
        Call FillOldFieldsToUserEditFieldsListview()

        Cursor = Cursors.WaitCursor

        ' ActiveService and ActiveStep must be set before ShowDialog, since the browser dialog
        ' receives no other input on what to run.
        ActiveService = "GetUserInfoFromTaxisnet"
        ActiveStep = 1
        If FirefoxWebBrowser.ShowDialog = DialogResult.OK Then
            ' The wait window is closed on both outcomes of the browser dialog before the form
            ' goes on.
            Wait.CloseWait()

            UserEdit_Fields.ColorizeListview()
            UserEdit_Fields.CheckDiffItems()

            If UserEdit_Fields.ShowDialog() = DialogResult.OK Then
                Call FillNewFieldsFromUserEditFieldsListview()
                UserEditTabControl.SelectedIndex = 0 'Κύρια στοιχεία
            End If

        Else
            Wait.CloseWait()
        End If

        ' The wait cursor set before the browser dialog is reset here whatever the dialog
        ' returned.
        Cursor = Cursors.Default

    End Sub
End Class
