' Empties a text box's displayed text and its Tag, setting both to empty strings.
Partial Public Class DocumentsPDF
    Inherits System.Windows.Forms.Form

    Private Sub ClearUserFromTextbox(ByVal thetextbox As TextBox)
        With thetextbox
            .Text = ""
            .Tag = ""
        End With
    End Sub

End Class
