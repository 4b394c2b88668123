' Gives the user-edit form three jobs: reading a labelled value from a web page through Selenium,
' copying values between the form's controls and the field list in UserEdit_Fields, and updating
' record-count status labels. Each list row names a control in column 0.
' FillOldFieldsToUserEditFieldsListview copies each control's current value into column 2.
' FillNewFieldsFromUserEditFieldsListview writes column 3 of checked rows back into those
' controls, converting the value for each control type.
Imports OpenQA.Selenium

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

#Region "USER ΑΓΟΡΕΣ"

    Public Function GetFoitisiInfo(driver As IWebDriver, label As String) As String
        ' Picks the first dd that follows a dt whose span text equals the label exactly.
        Dim xpath As String = $"//dt[span[text()='{label}']]/following-sibling::dd[1]"
        Dim elements = driver.FindElements(By.XPath(xpath))
        If elements.Count > 0 Then
            Return elements(0).Text.Trim()
        End If
        ' An empty string means the label was not found on the page.
        Return ""
    End Function

#End Region


#Region "ΔΙΑΦΟΡΑ SUBS"

    Private Sub FillOldFieldsToUserEditFieldsListview()

        With UserEdit_Fields
            If .FieldsListView.Items.Count = 0 Then
                Exit Sub
            End If
            For Each listitem As ListViewItem In .FieldsListView.Items

                ' Looks up the control whose Name matches column 0, searching nested containers
                ' too; only the first match is used.
                Dim found() As Control = Controls.Find(listitem.SubItems(0).Text, True)
                If found.Length > 0 AndAlso TypeOf found(0) Is TextBox Then listitem.SubItems(2).Text = CType(found(0), TextBox).Text
                If found.Length > 0 AndAlso TypeOf found(0) Is DateTimePicker Then listitem.SubItems(2).Text = GetDateStringOrBlank(CType(found(0), DateTimePicker))
                If found.Length > 0 AndAlso TypeOf found(0) Is NumericUpDown Then listitem.SubItems(2).Text = CStr(CType(found(0), NumericUpDown).Value).Trim
                If found.Length > 0 AndAlso TypeOf found(0) Is ComboBox Then listitem.SubItems(2).Text = CType(found(0), ComboBox).Text

            Next
        End With

    End Sub

    Private Sub FillNewFieldsFromUserEditFieldsListview()
        With UserEdit_Fields
            If .FieldsListView.Items.Count = 0 Then
                Exit Sub
            End If
            ' Only checked rows are applied, and only when their new value in column 3 is not
            ' empty.
            For Each listitem As ListViewItem In .FieldsListView.CheckedItems

                If listitem.SubItems(3).Text <> "" Then
                    Dim found() As Control = Controls.Find(listitem.SubItems(0).Text, True)

                    If found.Length > 0 AndAlso TypeOf found(0) Is TextBox Then
                        CType(found(0), TextBox).Text = listitem.SubItems(3).Text
                        ' An IBAN also fills the bank combo box, using the bank derived from that
                        ' IBAN.
                        If listitem.SubItems(0).Text = "UserIBANTextBox" Then UserBankNameComboBox.Text = GetBankFromIBAN(listitem.SubItems(3).Text)
                    End If

                    If found.Length > 0 AndAlso TypeOf found(0) Is DateTimePicker Then
                        ' A value that cannot be parsed is ignored and leaves the picker
                        ' unchanged; the custom format is set only after the value is assigned.
                        Try
                            CType(found(0), DateTimePicker).Value = GetDateValueFromString(listitem.SubItems(3).Text)
                            CType(found(0), DateTimePicker).CustomFormat = "dd/MM/yyyy"
                        Catch ex As Exception
                        End Try
                        ' A death date clears the disabled flag, even if the date failed to parse.
                        If listitem.SubItems(0).Text = "UserHmerominiaThanatouDateTimePicker" Then UserDisabledCheckBox.Checked = False
                    End If

                    If found.Length > 0 AndAlso TypeOf found(0) Is NumericUpDown Then
                        Try
                            ' Values that are not numbers, or are outside the control's range, are
                            ' silently skipped.
                            CType(found(0), NumericUpDown).Value = CDec(listitem.SubItems(3).Text)
                        Catch ex As Exception
                        End Try
                    End If

                    If found.Length > 0 AndAlso TypeOf found(0) Is ComboBox Then
                        With CType(found(0), ComboBox)
                            For counter As Integer = 0 To .Items.Count - 1
                                ' For the identity type, only the first two letters are compared,
                                ' ignoring case, so "ΑΤ 123" selects an item starting with "ατ".
                                If listitem.SubItems(0).Text = "UserEidosTautotitasComboBox" Then
                                    If LCase(.GetItemText(.Items(counter)).Substring(0, 2)) = LCase(listitem.SubItems(3).Text).Substring(0, 2) Then
                                        .SelectedIndex = counter
                                        Exit For
                                    End If
                                Else
                                    ' For other combo boxes, the first item where either text
                                    ' contains the other wins, ignoring case; for example, "Αθήνα"
                                    ' selects "Αθήνα Κέντρο".
                                    If LCase(.GetItemText(.Items(counter))).Contains(LCase(listitem.SubItems(3).Text)) Or LCase(listitem.SubItems(3).Text).Contains(LCase(.GetItemText(.Items(counter)))) Then
                                        .SelectedIndex = counter
                                        Exit For
                                    End If
                                End If
                            Next
                            ' When no item matched and the box still shows nothing, the trimmed
                            ' raw value is entered as free text.
                            If .Text = "" Then
                                .Text = Trim(listitem.SubItems(3).Text)
                            End If
                        End With
                    End If

                End If

            Next

        End With
    End Sub

    Private Sub CodesOtherTotals()
        ' Exactly one record gets the singular wording; zero and larger counts use the plural.
        If Codes_OtherListView.Items.Count = 1 Then
            CodesOtherTotalToolStripStatusLabel.Text = "1 εγγραφή"
        Else
            CodesOtherTotalToolStripStatusLabel.Text = Codes_OtherListView.Items.Count & " εγγραφές"
        End If

    End Sub
    Private Sub CodesHospitalsTotals()
        ' Same singular/plural rule, applied to the hospitals list.
        If Codes_HospitalsListView.Items.Count = 1 Then
            CodesHospitalsTotalToolStripStatusLabel.Text = "1 εγγραφή"
        Else
            CodesHospitalsTotalToolStripStatusLabel.Text = Codes_HospitalsListView.Items.Count & " εγγραφές"
        End If

    End Sub

#End Region


End Class
