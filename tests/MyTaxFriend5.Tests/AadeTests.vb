Imports System.Threading
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>D9: business data by AFM from the AADE service (its stand-in; the run points the endpoint at it).</summary>
Public Class AadeTests
    Inherits ProgramTest

    <Fact>
    Public Sub BusinessInfoFillsCardOrRefuses()
        ClientFileTests.NewClientFile()
        ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        CommandsSettings_AADEBI_Username = EncryptMe("tstuser1")
        CommandsSettings_AADEBI_Password = EncryptMe("Tst!Pass1")
        Dim card As MyTaxFriend5.UserEdit = Ui.Run(Function() MyTaxFriend5.My.MyProject.Forms.UserEdit)
        Ui.Post(Sub()
                    card.ReadUserInfo(0)
                    card.ShowDialog()
                End Sub)
        Ui.WaitForm(Function(f) f Is card)

        Ui.Post(Sub() card.UserWorkSelf_AADEBusinessInfoToolStripButton.PerformClick())
        Assert.True(SpinWait.SpinUntil(Function() Ui.Run(Function() card.UserEpagelmaOdosTextBox.Text) = "ΕΓΝΑΤΙΑΣ", 30000))
        Ui.Run(Sub()
                   Assert.Equal("54630", card.UserEpagelmaTKTextBox.Text)
                   Assert.StartsWith("4234", card.UserEpagelmaDOYTextBox.Text)
                   Assert.Equal({"62011000", "62021000"}, card.UserWorkSelf_KADListView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
               End Sub)

        ' An AFM that the service doesn't know gets its error record, which the card reports.
        Ui.Post(Sub()
                    card.UserAFMTextBox.Text = "099887768"
                    card.UserWorkSelf_AADEBusinessInfoToolStripButton.PerformClick()
                End Sub)
        Assert.True(Ui.Answer("θα αντικατασταθούν", DialogResult.Yes))
        Assert.True(Ui.Answer("Δεν βρέθηκαν πληροφορίες επιχείρησης", DialogResult.OK, seconds:=30))
        Thread.Sleep(2000) ' the message box's modal loop ends before the next click

        ' Without the special access codes the card refuses before asking the service.
        CommandsSettings_AADEBI_Username = ""
        Ui.Post(Sub() card.UserWorkSelf_AADEBusinessInfoToolStripButton.PerformClick())
        Assert.True(Ui.Answer("ειδικοί κωδικοί", DialogResult.OK))
        CommandsSettings_AADEBI_Password = ""
    End Sub
End Class
