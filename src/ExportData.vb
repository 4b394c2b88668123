Public Class ExportData

    'Form load
    Private Sub ExportData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Clear all
        ClearAll()

        'Fill all fields
        FillAllFields()
    End Sub

    'Clear all
    Private Sub ClearAll()

        'All Fields columns
        With AllFieldsListView
            .Items.Clear()
            ' The width is converted to Integer with rounding to even. For example, 472 * 0.9 =
            ' 424.8 becomes 425.
            .Columns.Item(0).Width = .Width * 0.9
            ' A zero width hides the code column, but its values are still needed for the export
            ' lookup.
            .Columns.Item(1).Width = 0
        End With

        'Export Fields columns
        With ExportFieldsListView
            .Items.Clear()
            .Columns.Item(0).Width = .Width * 0.9
            .Columns.Item(1).Width = 0
        End With

        'Split container
        With ExportDataSplitContainer
            .IsSplitterFixed = True
            ' With the splitter fixed, each list keeps half the width. For example, 971 / 2 =
            ' 485.5 rounds to 486.
            .SplitterDistance = .Width / 2
        End With

    End Sub

    'Fill all fields
    Private Sub FillAllFields()

        With AllFieldsListView
            ' Sorting is turned off while items are added, then the list is sorted once at the
            ' end.
            .Sorting = SortOrder.None
            .BeginUpdate()
            .Items.Clear()

            'add the fields for export
            If IndexOfFields.Count > 0 Then
                For i = 0 To IndexOfFields.Count - 1
                    'show only entry type fields, not lists, children or cars
                    If Not IndexOfFields(i).FieldType.Contains("list") And Not IndexOfFields(i).FieldType.Contains("child") And Not IndexOfFields(i).FieldType.Contains("car") Then
                        .Items.Add(IndexOfFields(i).FieldName)
                        ' The field code goes into hidden sub-item 1. Both exports read
                        ' SubItems(1).Text as the key for GetFieldInfo, so it must stay at that
                        ' index.
                        .Items(.Items.Count - 1).SubItems.Add(IndexOfFields(i).FieldCodeID)
                    End If
                Next
            End If

            .Sorting = SortOrder.Ascending
            .Sort()
            .EndUpdate()
        End With

    End Sub

    'Move the selected fields to the export fields
    Private Sub AllFields_MoveToolStripButton_Click(sender As Object, e As EventArgs) Handles AllFields_MoveToolStripButton.Click
        With AllFieldsListView
            ' With nothing selected, the available list's sorting is left unchanged.
            If .SelectedItems.Count > 0 Then
                .Sorting = SortOrder.None
                ListsActions_MoveEntries(AllFieldsListView, ExportFieldsListView)
            End If
        End With
    End Sub

    'Move the selected export fields to the available fields
    Private Sub ExportFields_MoveToolStripButton_Click(sender As Object, e As EventArgs) Handles ExportFields_MoveToolStripButton.Click
        With ExportFieldsListView
            If .SelectedItems.Count > 0 Then
                ListsActions_MoveEntries(ExportFieldsListView, AllFieldsListView)
                ' The available list is re-sorted after fields come back. The export list is never
                ' sorted, because its order is the column order in the file.
                AllFieldsListView.Sorting = SortOrder.Ascending
                AllFieldsListView.Sort()
            End If
        End With
    End Sub

    'Select all in all fields
    Private Sub AllFields_SelectAllToolStripButton_Click(sender As Object, e As EventArgs) Handles AllFields_SelectAllToolStripButton.Click
        ListsActions_SelectAll(AllFieldsListView)
    End Sub

    'Select none in all fields
    Private Sub AllFields_SelectNoneToolStripButton_Click(sender As Object, e As EventArgs) Handles AllFields_SelectNoneToolStripButton.Click
        ListsActions_SelectNone(AllFieldsListView)
    End Sub

    'Select all in export fields
    Private Sub ExportFields_SelectAllToolStripButton_Click(sender As Object, e As EventArgs) Handles ExportFields_SelectAllToolStripButton.Click
        ListsActions_SelectAll(ExportFieldsListView)
    End Sub

    'Select none in export fields
    Private Sub ExportFields_SelectNoneToolStripButton_Click(sender As Object, e As EventArgs) Handles ExportFields_SelectNoneToolStripButton.Click
        ListsActions_SelectNone(ExportFieldsListView)
    End Sub

    'Do export
    Private Sub DoExport_CSVToolStripButton_Click(sender As Object, e As EventArgs) Handles DoExport_CSVToolStripButton.Click
        'we have no items to export
        If ExportFieldsListView.Items.Count = 0 Then Exit Sub

        'we have no users selected
        If MainWindow.MainUsersListView.SelectedItems.Count = 0 Then Exit Sub

        Dim fileRowString As String = ""

        'show the save file dialog
        Dim sfDialog As New SaveFileDialog
        With sfDialog
            .Filter = "Αρχεία CSV|*.csv"
            .Title = "Αποθήκευση CSV αρχείου"
            .FileName = "MyTaxFriend Export Data.csv"
        End With
        ' Cancelling the dialog writes nothing.
        If sfDialog.ShowDialog = DialogResult.OK Then
            'wait
            Me.Cursor = Cursors.WaitCursor

            ' Any failure is shown in a message box, and the cursor is reset after the Try in both
            ' cases.
            Try
                'open the file
                FileOpen(1, sfDialog.FileName, OpenMode.Output)

                'write the field names
                For i = 0 To ExportFieldsListView.Items.Count - 1
                    If i = 0 Then
                        ' Each value is wrapped in quotes and inner quotes are doubled, so commas
                        ' and quotes survive in CSV. For example, Ab"c is written as "Ab""c".
                        fileRowString = """" & ExportFieldsListView.Items(i).Text.Replace("""", """""") & """"
                    Else
                        fileRowString = fileRowString & ",""" & ExportFieldsListView.Items(i).Text.Replace("""", """""") & """"
                    End If
                Next
                PrintLine(1, fileRowString)

                'write the users data
                For j = 0 To MainWindow.MainUsersListView.SelectedItems.Count - 1
                    For i = 0 To ExportFieldsListView.Items.Count - 1
                        ' The i = 0 branch starts a fresh row, so no values carry over from the
                        ' previous user.
                        If i = 0 Then
                            ' The selected user's item text is turned into an index into UsersInfo
                            ' by CInt. Text that is not a number throws, and the Catch below
                            ' reports it.
                            fileRowString = """" & GetFieldInfo(ExportFieldsListView.Items(i).SubItems(1).Text, UsersInfo(CInt(MainWindow.MainUsersListView.SelectedItems(j).Text))).Replace("""", """""") & """"
                        Else
                            fileRowString = fileRowString & ",""" & GetFieldInfo(ExportFieldsListView.Items(i).SubItems(1).Text, UsersInfo(CInt(MainWindow.MainUsersListView.SelectedItems(j).Text))).Replace("""", """""") & """"
                        End If
                    Next
                    ' One line is written per selected user, in the order of SelectedItems.
                    PrintLine(1, fileRowString)
                Next

                'close the file
                FileClose(1)

                'show the message
                MsgBox("Εξαγωγή δεδομένων ολοκληρώθηκε.", MsgBoxStyle.Information, "Εξαγωγή σε CSV ολοκληρώθηκε")

                'open the csv file
                OpenExternalLink(sfDialog.FileName)

            Catch ex As Exception
                'close the file
                FileClose(1)

                'an error occured
                MsgBox("Πρόβλημα κατά την εξαγωγή δεδομένων." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Εξαγωγή σε CSV δεν ολοκληρώθηκε")
            End Try

            'back to default
            Me.Cursor = Cursors.Default
        End If
    End Sub

    'Move the selected fields to export fields
    Private Sub AllFieldsListView_DoubleClick(sender As Object, e As EventArgs) Handles AllFieldsListView.DoubleClick
        ' A double-click goes through the button's Click, so it gets the same empty-selection
        ' check.
        AllFields_MoveToolStripButton.PerformClick()
    End Sub

    'Remove from export fields
    Private Sub ExportFieldsListView_DoubleClick(sender As Object, e As EventArgs) Handles ExportFieldsListView.DoubleClick
        ExportFields_MoveToolStripButton.PerformClick()
    End Sub

    'Move up fields
    Private Sub ExportFields_MoveUpToolStripButton_Click(sender As Object, e As EventArgs) Handles ExportFields_MoveUpToolStripButton.Click
        ListsActions_MoveUp(ExportFieldsListView)
    End Sub

    'Move down fields
    Private Sub ExportFields_MoveDownToolStripButton_Click(sender As Object, e As EventArgs) Handles ExportFields_MoveDownToolStripButton.Click
        ListsActions_MoveDown(ExportFieldsListView)
    End Sub

    'Do export to excel
    Private Sub DoExport_XSLXToolStripButton_Click(sender As Object, e As EventArgs) Handles DoExport_XSLXToolStripButton.Click
        'we have no items to export
        If ExportFieldsListView.Items.Count = 0 Then Exit Sub

        'we have no users selected
        If MainWindow.MainUsersListView.SelectedItems.Count = 0 Then Exit Sub

        Dim fileRowString As String = ""

        'show the save file dialog
        Dim sfDialog As New SaveFileDialog
        With sfDialog
            .Filter = "Αρχεία Excel|*.xlsx"
            .Title = "Αποθήκευση αρχείου Excel"
            .FileName = "MyTaxFriend Export Data.xlsx"
        End With
        If sfDialog.ShowDialog = DialogResult.OK Then
            'wait
            Me.Cursor = Cursors.WaitCursor

            Try
                Dim Workbook As New ClosedXML.Excel.XLWorkbook
                Dim Worksheet As ClosedXML.Excel.IXLWorksheet = Workbook.AddWorksheet

                'write the field names
                For i = 0 To ExportFieldsListView.Items.Count - 1
                    ' ClosedXML cells start at 1. Row 1 holds the field names, so selected user j
                    ' goes to row j + 2. For example, the first user's third field goes to Cell(2,
                    ' 3).
                    Worksheet.Cell(1, i + 1).Value = ExportFieldsListView.Items(i).Text
                Next

                'write the users data
                For j = 0 To MainWindow.MainUsersListView.SelectedItems.Count - 1
                    For i = 0 To ExportFieldsListView.Items.Count - 1
                        ' SetValue keeps the text as text (Value would turn an AMKA such as 05051503455 into a number).
                        Worksheet.Cell(j + 2, i + 1).SetValue(GetFieldInfo(ExportFieldsListView.Items(i).SubItems(1).Text, UsersInfo(CInt(MainWindow.MainUsersListView.SelectedItems(j).Text))))
                    Next
                Next

                'save the Excel file
                Workbook.SaveAs(sfDialog.FileName)

                'show the message
                MsgBox("Εξαγωγή δεδομένων ολοκληρώθηκε.", MsgBoxStyle.Information, "Εξαγωγή σε αρχείο Excel ολοκληρώθηκε")

                'open the excel file
                OpenExternalLink(sfDialog.FileName)

            Catch ex As Exception
                'an error occured
                MsgBox("Πρόβλημα κατά την εξαγωγή δεδομένων." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Εξαγωγή σε αρχείο Excel δεν ολοκληρώθηκε")
            End Try

            'back to default
            Me.Cursor = Cursors.Default
        End If
    End Sub

    'Help button
    Private Sub DoExport_HelpToolStripButton_Click(sender As Object, e As EventArgs) Handles DoExport_HelpToolStripButton.Click
        OpenExternalLink("https://www.support-site.example/%ce%b5%ce%be%ce%b1%ce%b3%cf%89%ce%b3%ce%ae-%ce%b4%ce%b5%ce%b4%ce%bf%ce%bc%ce%ad%ce%bd%cf%89%ce%bd-%cf%83%ce%b5-%ce%b1%cf%81%cf%87%ce%b5%ce%af%ce%bf/")
    End Sub
End Class
