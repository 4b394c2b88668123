Imports System.IO
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>The update check against the stand-in of the maker's servers (the run sets http_proxy).</summary>
Public Class UpdateTests
    Inherits ProgramTest
    Private Const Hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    Private Shared ReadOnly NewService As String = RealDirectoryPath() & "services\EFKA_AsfalistikiIkanotita.mco"

    ''' <summary>K8: the admin downloads counter shows the count that the server keeps for package 2.</summary>
    Private Shared Function PackageDownloads() As Integer
        Dim counter = Ui.Run(Function() New MyTaxFriend5.Admin_DownloadsCount())
        Ui.Run(Sub()
                   counter.Show()
                   counter.TypeRadioButton_Serv.Checked = True
                   counter.VersionTextBox.Text = "2"
                   GetType(MyTaxFriend5.Admin_DownloadsCount).GetMethod("Downloads_ClickLabel_Click", Hidden).Invoke(counter, {Nothing, EventArgs.Empty})
               End Sub)
        Dim total = CInt(GetType(MyTaxFriend5.Admin_DownloadsCount).GetField("DownloadsTotal", Hidden).GetValue(counter))
        Ui.Run(Sub() counter.Dispose())
        Return total
    End Function

    Private Shared Sub StartMainWindow()
        Dim main = Ui.Run(Function() New MyTaxFriend5.MainWindow())
        Ui.Post(Sub() main.Show())
    End Sub

    ''' <summary>A7 and K8: at start a newer services package is downloaded (the counter counts it),
    ''' unpacked beside the program and shown in the services list; with the same version nothing is asked.
    ''' The package comes over HTTPS.</summary>
    <Fact>
    Public Sub StartInstallsNewerServicesPackage()
        ClientFileTests.NewClientFile()
        ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        CommandsSettings_PackageVersion = 0
        File.Delete(NewService)
        Dim before = PackageDownloads()
        StartMainWindow()
        Assert.True(Ui.Answer("Βρέθηκε νέα έκδοση υπηρεσιών", DialogResult.Yes))
        Assert.True(Ui.Answer("αναβαθμίστηκε επιτυχώς", DialogResult.OK))
        Assert.True(File.Exists(NewService))
        Assert.Equal(2, CommandsSettings_PackageVersion)
        Assert.True(Threading.SpinWait.SpinUntil(Function() Ui.Run(Function() ServicesData.Any(Function(s) s.ServiceTag = "EFKA_AsfalistikiIkanotita")), 10000))
        Assert.Equal(before + 1, PackageDownloads())
        Assert.Contains("GET https://www.downloads.example/v5/sp.zip -> 200", File.ReadAllText("/tmp/mtf-update.log")) ' the stand-in's record (tools/standins.sh)

        StartMainWindow()
        Assert.False(Ui.Answer("Βρέθηκε νέα έκδοση υπηρεσιών", DialogResult.No, seconds:=5))
    End Sub

    ''' <summary>K5: the admin update installs the package without a counter request.</summary>
    <Fact>
    Public Sub AdminUpdateSkipsCounter()
        CommandsSettings_PackageVersion = 0
        Dim before = PackageDownloads()
        Dim main = Ui.Run(Function() MyTaxFriend5.My.MyProject.Forms.MainWindow)
        Ui.Post(Sub() main.AdminTools_RunUpdateToolStripMenuItem.PerformClick())
        Assert.True(Ui.Answer("Βρέθηκε νέα έκδοση υπηρεσιών", DialogResult.Yes))
        Assert.True(Ui.Answer("αναβαθμίστηκε επιτυχώς", DialogResult.OK))
        Assert.Equal(2, CommandsSettings_PackageVersion)
        Assert.Equal(before, PackageDownloads())
        AdminUpdate = False
    End Sub
End Class
