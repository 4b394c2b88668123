Imports System.IO
Imports System.Threading
Imports MyTaxFriend5.MyTaxFriendModule

Public Class ClientFileTests
    Inherits ProgramTest

    Private Shared ReadOnly AppDir As String = RealDirectoryPath()

    ''' <summary>Clears the lists and writes a new client file with password "1234".</summary>
    Friend Shared Sub NewClientFile()
        UsersInfo.Clear() : ChildrenInfo.Clear() : CarsInfo.Clear() : HospitalsInfo.Clear() : HeatInvoicesInfo.Clear()
        IntroCodeCrypt = EncryptLog("1234")
        PassMePlease = "1234"
        CommandsSettings_SaveOnExit = False
        Assert.True(ExportAll(False))
    End Sub

    Friend Shared Function NewClient(afm As String, surname As String) As DataUsers
        Dim u As New DataUsers With {.AFM = afm, .Eponimo = surname, .Onoma = "ΓΕΩΡΓΙΟΣ", .AMKA = "15038012348", .Email = "a@example.com",
            .IBAN = "GR1601101250000000012300695", .HmerominiaGennisis = New Date(1980, 3, 15),
            .IDNumber = "ΑΒ123456", .HomeAddress_Number = "100", .WorkAddress_Number = "",
            .Codes_AADE_Username = EncryptMe("papadopoulos"), .Codes_AADE_Password = EncryptMe("pass1")}
        UsersInfo.Add(u)
        Return u
    End Function

    ''' <summary>A11/A2: ExportAll then ImportAll gives back the client with child, car, hospital code and
    ''' invoice; with encrypt-all-data on the file holds no client field in plain text.</summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub RoundTripKeepsEveryRecord(encryptAll As Boolean)
        NewClientFile()
        CommandsSettings_IsAllDataCrypt = encryptAll
        NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        ChildrenInfo.Add(New DataChildren With {.AFMOwner = "123456783", .Surname = "ΠΑΠΑΔΟΠΟΥΛΟΥ", .Firstname = "ΑΝΝΑ", .BirthDate = New Date(2010, 5, 1), .Gender = 1})
        CarsInfo.Add(New DataCars With {.AFMOwner = "123456783", .Plate = "ΝΑΒ1234", .Year = "2015", .InsuranceEndDate = New Date(2027, 1, 31), .Active = True})
        HospitalsInfo.Add(New DataHospitals With {.AFM = "123456783", .HospitalName = "ΕΥΑΓΓΕΛΙΣΜΟΣ", .Username = EncryptMe("huser"), .Password = EncryptMe("hpass")})
        HeatInvoicesInfo.Add(New DataHeatInvoice With {.ClientAFM = "123456783", .Year = "2026", .InvoiceNumber = "A-17", .InvoiceDate = New Date(2026, 11, 2), .InvoiceMoney = 250.5D, .IsDone = True})
        Assert.True(ExportAll(False))

        Dim text = File.ReadAllText(AppDir & "mtf4.dat")
        Assert.Equal(Not encryptAll, text.Contains("ΠΑΠΑΔΟΠΟΥΛΟΣ"))
        Assert.DoesNotContain("papadopoulos", text)

        PassMePlease = ""
        ImportAll()
        Dim u = UsersInfo.Single()
        Assert.Equal("ΠΑΠΑΔΟΠΟΥΛΟΣ", u.Eponimo)
        Assert.Equal(New Date(1980, 3, 15), u.HmerominiaGennisis)
        Assert.Equal("papadopoulos", DecryptMe(u.Codes_AADE_Username))
        Assert.Equal("ΑΝΝΑ", ChildrenInfo.Single().Firstname)
        Assert.Equal("ΝΑΒ1234", CarsInfo.Single().Plate)
        Assert.Equal(New Date(2027, 1, 31), CarsInfo.Single().InsuranceEndDate)
        Assert.Equal("hpass", DecryptMe(HospitalsInfo.Single().Password))
        Assert.Equal(250.5D, HeatInvoicesInfo.Single().InvoiceMoney)
        Assert.True(HeatInvoicesInfo.Single().IsDone)
        If Not encryptAll Then ' an invoice amount left empty in the file reads as 0, and the clients after it still load
            NewClient("090000045", "ΔΗΜΟΥ")
            Assert.True(ExportAll(False))
            File.WriteAllText(AppDir & "mtf4.dat", File.ReadAllText(AppDir & "mtf4.dat").Replace("InvoiceMoney=""" & 250.5D.ToString() & """", "InvoiceMoney="""""), System.Text.Encoding.Unicode)
            PassMePlease = ""
            ImportAll()
            Assert.Equal(0D, HeatInvoicesInfo.Single().InvoiceMoney)
            Assert.Equal(2, UsersInfo.Count)
        End If
        CommandsSettings_IsAllDataCrypt = True
    End Sub

    ''' <summary>A1: a wrong password is refused with the program's message and the main window stays closed.</summary>
    <Fact>
    Public Sub WrongPasswordIsRefused()
        NewClientFile()
        Dim login = Ui.Run(Function() New MyTaxFriend5.LoginForm())
        Ui.Run(Sub() login.Show())
        Ui.Post(Sub()
                    login.PasswordTextBox.Text = "0000"
                    login.OK.PerformClick()
                End Sub)
        Assert.True(Ui.Answer("λανθασμένος", DialogResult.OK))
        Assert.True(Ui.Run(Function() login.Visible))
        Ui.Run(Sub() login.Close())
    End Sub

    ''' <summary>The check digits that the card (C1) and the check tool (G1) rest on.</summary>
    <Fact>
    Public Sub CheckDigits()
        Assert.True(CheckAFM("123456783"))
        Assert.False(CheckAFM("123456784"))
        Assert.True(CheckAMKA("15038012348"))
        Assert.False(CheckAMKA("15038012349"))
        Assert.True(CheckIBAN("GR1601101250000000012300695"))
        Assert.False(CheckIBAN("GR1601101250000000012300696"))
    End Sub

    ''' <summary>B1/C1: a new client saved from the card lands in the file, with the Taxisnet codes, personal number
    ''' and work DOY read back as typed, also when the file held no client at the start; a wrong AFM is refused.</summary>
    <Fact>
    Public Sub CardSavesClientAndRefusesWrongAfm()
        NewClientFile()
        PassMePlease = "" : ImportAll() ' the start, on a file with no client yet
        Dim card As MyTaxFriend5.UserEdit = Ui.Run(Function() MyTaxFriend5.My.MyProject.Forms.UserEdit)
        Ui.Post(Sub()
                    card.ReadUserInfo(-1)
                    card.ShowDialog()
                End Sub)
        Assert.True(Ui.Answer("Taxisnet;", DialogResult.No))
        Ui.WaitForm(Function(f) f Is card)
        Ui.Post(Sub()
                    card.UserAFMTextBox.Text = "123456784"
                    card.UserEponimoTextBox.Text = "ΝΕΟΣ"
                    card.UserTaxisUsernameTextBox.Text = "neos" : card.UserTaxisPasswordTextBox.Text = "pass9"
                    card.UserPersonalNumberTextBox.Text = "ΠΑ12345" : card.UserEpagelmaDOYTextBox.Text = "Α' ΘΕΣΣΑΛΟΝΙΚΗΣ"
                    card.OK.PerformClick()
                End Sub)
        Assert.True(Ui.Answer("Ο ΑΦΜ δεν είναι σωστός", DialogResult.OK))
        Ui.Post(Sub()
                    card.UserAFMTextBox.Text = "099887768"
                    card.OK.PerformClick()
                End Sub)
        Assert.True(SpinWait.SpinUntil(Function() Not Ui.Run(Function() card.Visible), 20000))
        PassMePlease = ""
        ImportAll()
        Dim n = UsersInfo.Single(Function(u) u.AFM = "099887768")
        Assert.Equal({"ΝΕΟΣ", "neos", "pass9", "ΠΑ12345", "Α' ΘΕΣΣΑΛΟΝΙΚΗΣ"}, {n.Eponimo, DecryptMe(n.Codes_AADE_Username), DecryptMe(n.Codes_AADE_Password), n.PersonalNumber, n.WorkAddress_DOY})
    End Sub
End Class
