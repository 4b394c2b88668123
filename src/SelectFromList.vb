Public Class SelectFromList
    'The picker of children, cars, clients, hospitals, E9 properties and rental contracts. Each
    'caller enables its own tab after ClearAll, fills its list and reads the selected item's Text,
    'which is the index into the caller's list.

    Public Sub ClearAll()
        For Each thepage As TabPage In SelectTabControl.TabPages
            thepage.Enabled = False
            CType(thepage.Controls(0), ListView).Items.Clear()
        Next
    End Sub

    Public Sub FillUsers(ByVal thefilter As String)
        With UsersListView
            .BeginUpdate()
            .Items.Clear()
            For i As Integer = 0 To UsersInfo.Count - 1
                With UsersInfo(i)
                    If thefilter = "" Or (.AFM & " " & .Eponimo & " " & .Onoma).ToLower.Contains(thefilter.ToLower) Then
                        Dim theitem As ListViewItem = UsersListView.Items.Add(CStr(i))
                        theitem.SubItems.Add(.AFM)
                        theitem.SubItems.Add(.Eponimo)
                        theitem.SubItems.Add(.Onoma)
                    End If
                End With
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub SelectTabControl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles SelectTabControl.Selecting
        ' Only the tab that the caller enabled can be chosen.
        If e.TabPage IsNot Nothing AndAlso Not e.TabPage.Enabled Then e.Cancel = True
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        If CType(SelectTabControl.SelectedTab.Controls(0), ListView).SelectedItems.Count = 0 Then
            MsgBox("Δεν έχετε επιλέξει εγγραφή.", MsgBoxStyle.Exclamation, "Επιλογή")
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub List_DoubleClick(sender As Object, e As EventArgs) Handles ChildrenListView.DoubleClick, CarsListView.DoubleClick, UsersListView.DoubleClick, HospitalsListView.DoubleClick, E9P1PropertiesListView.DoubleClick, ActiveRentalsListView.DoubleClick
        OK.PerformClick()
    End Sub
End Class
