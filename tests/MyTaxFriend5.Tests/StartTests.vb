Imports System.IO
Imports MyTaxFriend5.MyTaxFriendModule

Public Class StartTests
    Inherits ProgramTest

    Public Shared ReadOnly AppDir As String = RealDirectoryPath()

    ''' <summary>The start: the application framework's first form is LoginForm; the first run asks
    ''' for the password twice and writes mtf4.dat; the password opens MainWindow and LoginForm closes.</summary>
    <Fact>
    Public Sub FirstRunPasswordReachesMainWindow()
        File.Delete(AppDir & "mtf4.dat")
        File.Delete(AppDir & "settings.dat")
        Dim app As New MyTaxFriend5.My.MyApplication
        Const Hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim appType = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        Dim mainForm As Form = Ui.Run(Function()
                                          GetType(MyTaxFriend5.My.MyApplication).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
                                          Return appType.GetProperty("MainForm", Hidden).GetValue(app)
                                      End Function)
        Assert.IsType(Of MyTaxFriend5.LoginForm)(mainForm)
        Assert.Equal(Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose, appType.GetProperty("ShutdownStyle", Hidden).GetValue(app))

        Ui.Post(Sub() mainForm.Show())
        Assert.NotNull(Ui.Opened("https://www.tutorial.example/getting-started/")) ' the tutorial link, in the system's opener
        Assert.True(Ui.Answer("μεταφέρετε", DialogResult.No))
        Assert.True(Ui.Answer("ορίστε κωδικό", DialogResult.OK, "1234"))
        Assert.True(Ui.Answer("Γράψτε ξανά", DialogResult.OK, "1234"))
        Dim login = CType(mainForm, MyTaxFriend5.LoginForm)
        Assert.True(Threading.SpinWait.SpinUntil(Function() File.Exists(AppDir & "mtf4.dat"), 10000))
        ' This session's data key is the one that the next session reads back from mtf4.dat.
        Assert.Equal(DecryptLog(IntroCodeCrypt), PassMePlease)

        Ui.Post(Sub()
                    login.PasswordTextBox.Text = "1234"
                    login.OK.PerformClick()
                End Sub)
        Ui.Answer("Πρώτη εκκίνηση", DialogResult.No)
        ' The update check at start finds the stand-in's newer services package (the update tests install it).
        Ui.Answer("Βρέθηκε νέα έκδοση υπηρεσιών", DialogResult.No, seconds:=10)
        Assert.NotNull(Ui.WaitForm(Function(f) TypeOf f Is MyTaxFriend5.MainWindow))
        Assert.False(Ui.Run(Function() login.Visible))
    End Sub
End Class
