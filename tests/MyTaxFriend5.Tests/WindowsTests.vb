Imports MyTaxFriend5.MyTaxFriendModule

Public Class WindowsTests
    Inherits ProgramTest

    ''' <summary>Every window of the program opens with its resources (icons, images, image lists,
    ''' texts), its Load code and each of its tabs, under Xvfb, without an exception. The Command
    ''' Center opens only for a service and a client: CommandCenterTests open it that way.</summary>
    <Fact>
    Public Sub EveryWindowOpens()
        ClientFileTests.NewClientFile()
        ActiveUserInfo = ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        Dim failed As New List(Of String)
        For Each formType In GetType(MyTaxFriend5.LoginForm).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(Form)) AndAlso Not t.IsAbstract AndAlso t IsNot GetType(MyTaxFriend5.MTF5_CommandCenter)).OrderBy(Function(t) t.Name)
            Ui.Post(Sub()
                        Try
                            Dim f = CType(Activator.CreateInstance(formType), Form)
                            f.Show()
                            For Each tabs In Ui.Controls(f).OfType(Of TabControl)()
                                For i = 0 To tabs.TabCount - 1
                                    tabs.SelectedIndex = i
                                    Application.DoEvents()
                                Next
                            Next
                            f.Tag = "opened"
                        Catch ex As Exception
                            failed.Add(formType.Name & ": " & ex.GetBaseException().Message)
                        End Try
                    End Sub)
            ' A window may ask something as it opens: the question is answered with Cancel/No.
            Dim shown As Form = Nothing
            For tries = 1 To 5
                shown = Ui.WaitForm(Function(f) (f.GetType() Is formType AndAlso Equals(f.Tag, "opened")) OrElse (f.Modal AndAlso f.GetType() IsNot formType), 10)
                If shown Is Nothing OrElse Not shown.Modal Then Exit For
                Ui.CloseDialogs()
            Next
            If shown Is Nothing OrElse shown.Modal Then
                If Not failed.Any(Function(x) x.StartsWith(formType.Name & ":")) Then failed.Add(formType.Name & ": did not open")
            Else
                Ui.Run(Sub() shown.Dispose())
            End If
        Next
        Assert.Empty(failed)
    End Sub
End Class
