' Holds the application's global state as one shared module: user-editable settings between the
' settings markers, the indices of whatever is currently selected, the shared lists of users,
' cars, children, hospitals and services, and a cancellation flag. It also declares the Win32
' functions used for sending keystrokes, reading and writing INI files and launching programs,
' along with fixed Greek option lists. Module members are global, so every form reads and changes
' the same instances. FillServicesCategories rebuilds ServicesCategories in place, so any code
' holding that list sees the refreshed contents.
Imports System
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Text

Partial Module MyTaxFriendModule

    '{MyTaxFriendSettings}_START
    'Commands Have...
    'MENU
    Public CommandsSettings_TypeLoginRequired As String = "" 'New for GOVGR for Now this is II Gia
    Public CommandsSettings_PackageVersion As Integer = 0
    Public CommandsSettings_WindowSizeHeight As Integer = 0
    Public CommandsSettings_UsersMessagesString As String = ""
    Public CommandsSettings_ClientsColumnsSettings As String = ""
    'SETTINGS
    Public CommandsSettings_SaveOnExit As Boolean = False
    Public CommandsSettings_RefreshOnType As Boolean = True
    Public CommandsSettings_Categories As String = "" 'To Load Categorize View
    Public CommandsSettings_ShowOnlyCommands As Boolean = False 'Category > Show Only Apps
    Public CommandsSettings_Favorites As String = ""
    Public CommandsSettings_IsAllDataCrypt As Boolean = True 'Crypt All Crypteble Command Set Data 
    Public CommandsSettings_AADEBI_Username As String = "" 'AADE BI Login Username
    Public CommandsSettings_AADEBI_Password As String = "" 'AADE BI Login Password
    Public CommandsSettings_ShowInactiveUsers As Boolean = False
    Public CommandsSettings_SeleniumWaitTime As Integer = 2000 'In some cases, programs run fast and slow down the actions. SeleniumWaitTime is adjusted to each pace
    Public CommandsSettings_AppBarActivation As Boolean = True
    '{MyTaxFriendSettings}_END

    Public ActiveChildIndex As Integer = -1 'JustSelecting: Children Combobox Index
    Public ActiveUserInfo As DataUsers
    ''' <summary>
    ''' Being a Byte, this index covers only 0 to 255 and cannot hold -1, so it starts at 1 rather
    ''' than using the -1 convention of the other selection indices.
    ''' </summary>
    Public ActiveUserInfoIndex As Byte = 1 'JustSelecting: Users Combobox Index
    Public ActiveCarIndex As Integer = -1 ' JustSelecting: Cars Combobox Index
    Public ActiveService As String = "" 'JustSelecting: Current Active Service Command
    Public ActiveStep As Integer = 0 'JustSelecting
    Public TotalExternalSteps As Byte = 0
    Public GetInfoAMKAorAFM As String
    Public AdminUpdate As Boolean = False
    Public DateConvertToGR As Boolean = False
    Public DateErrorOnce As Boolean = False
    Public GroupChangeKeepSearchText As String = "" 'While using GROUP ID then dont search in Search Box (Text)
    Public WhatEntipo As String
    Private bFemale As Boolean

    ''' <summary>
    ''' Backing store for CancelAll, holding only 1 or 0; it is read and written only through
    ''' Threading.Volatile so that a worker thread looping on CancelAll sees a change made by
    ''' another thread instead of a cached value.
    ''' </summary>
    Private _cancelAll As Integer

    ''' <summary>
    ''' The setter writes only 1 or 0 and the getter tests for 1, so setting True then False returns
    ''' the flag to its cleared state.
    ''' </summary>
    Public Property CancelAll As Boolean
        Get
            Return Threading.Volatile.Read(_cancelAll) = 1
        End Get
        Set(value As Boolean)
            If value Then
                Threading.Volatile.Write(_cancelAll, 1)
            Else
                Threading.Volatile.Write(_cancelAll, 0)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The shared lists below start empty rather than Nothing, so callers can Add or iterate over
    ''' them before any data has been loaded.
    ''' </summary>
    Public ActiveCommandSet As List(Of DataCommandsSet) = New List(Of DataCommandsSet)()
    'ADMIN CLIENT'
    Public UsersInfo As List(Of DataUsers) = New List(Of DataUsers)()
    Public IndexOfFields As List(Of DataIndexOfFields) = New List(Of DataIndexOfFields)()
    Public CarsInfo As List(Of DataCars) = New List(Of DataCars)()
    Public ChildrenInfo As List(Of DataChildren) = New List(Of DataChildren)()
    Public HospitalsInfo As List(Of DataHospitals) = New List(Of DataHospitals)()
    Public HospitalsNamesInfo As List(Of DataHospitalsNames) = New List(Of DataHospitalsNames)()
    Public ServicesCategories As List(Of DataServicesCategories) = New List(Of DataServicesCategories)()
    Public ServicesData As List(Of DataServices) = New List(Of DataServices)()
    Public HasChanges As Boolean = False
    Public FavoritesList As List(Of String) = New List(Of String)()
    Public LastUsedServices As List(Of String) = New List(Of String)()
    Public CategoriesList As List(Of String) = New List(Of String)()

    'E9
    Public E9_P1PropertiesInfo As List(Of DataE9_P1Properties) = New List(Of DataE9_P1Properties)()

    Public HeatInvoicesInfo As List(Of DataHeatInvoice) = New List(Of DataHeatInvoice)()

#Region "OS Shortcuts"
    ''' <summary>
    ''' Synthesizes a keyboard event. KEYEVENTF_KEYUP marks a key release, so a full key press needs
    ''' one call without that flag followed by one call with it; VK_CAPITAL is the Caps Lock
    ''' virtual-key code.
    ''' </summary>
    <DllImport("user32.dll")>
    Private Sub keybd_event(ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    End Sub

    Private Const KEYEVENTF_EXTENDEDKEY As Integer = &H1
    Private Const KEYEVENTF_KEYUP As Integer = &H2
    Private Const VK_CAPITAL As Byte = 20

    'Reading/Creating ini files
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Public, unlike the other declarations, so other code can use it to open files or programs
    ''' through the shell.
    ''' </summary>
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Declare Function GetPrivateProfileInt Lib "kernel32" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' A second binding to WritePrivateProfileStringA that takes its first three arguments as
    ''' integers, so passing 0 for each sends null pointers, which tells Windows to flush its cached
    ''' copy of the ini file to disk.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Built once when the module is initialized, by plain concatenation with no separator added,
    ''' so RealDirectoryPath must return a path ending in a backslash or the folder and file names
    ''' would run together.
    ''' </summary>
    Public ChromeEXEPath As String = RealDirectoryPath() & "chrome\chrome.exe"
    Public ChromeDriverEXEPath As String = RealDirectoryPath() & "chromedriver\"
    Public ChromeDriverNewEXEPath As String = RealDirectoryPath() & "chromedriver\new\"
#End Region

#Region "Dates"
    Public DatabaseVersion As Byte = 2 '1 = Before 20 Aug 2023 (5 digit amka), 2 = After 21 Aug 2023 (11 digit amka)
    Public IsProcedureCancel As Boolean = False
#End Region

#Region "Listboxes List"

    ''' <summary>
    ''' Fixed option lists kept in one place so every form shares the same values; reordering an
    ''' array changes the index of each entry, which affects any code that stores a choice by its
    ''' position.
    ''' </summary>
    Public GenderList() As String = {"ΑΝΤΡΑΣ", "ΓΥΝΑΙΚΑ"}
    Public ChildGenderList() As String = {"ΑΓΟΡΙ", "ΚΟΡΙΤΣΙ"}
    Public FamilyStatusList() As String = {"ΑΓΑΜΟΣ", "ΕΓΓΑΜΟΣ", "ΣΕ ΔΙΑΣΤΑΣΗ", "ΔΙΑΖΕΥΓΜΕΝΟΣ", "ΧΗΡΟΣ/ΣΕ ΧΗΡΕΙΑ"}
    Public EducationTypeList() As String = {"ΑΔΙΑΒΑΘΜΗΤΟ", "ΠΡΩΤΟΒΑΘΜΙΑ", "ΔΕΥΤΕΡΟΒΑΘΜΙΑ", "ΜΕΤΑΔΕΥΤΕΡΟΒΑΘΜΙΑ", "ΤΡΙΤΟΒΑΘΜΙΑ", "ΜΕΤΑΠΤΥΧΙΑΚΟ", "ΔΙΔΑΚΤΟΡΙΚΟ"}
    Public BanksList() As String = {"ΕΘΝΙΚΗ ΤΡΑΠΕΖΑ", "ALPHA BANK", "ΤΡΑΠΕΖΑ ΠΕΙΡΑΙΩΣ", "EUROBANK", "CITIBANK", "ATTICA BANK", "HSBC", "OPTIMA BANK", "VIVA BANK", "ΠΑΝΚΡΗΤΙΑ ΤΡΑΠΕΖΑ", "ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΤΡΑΠΕΖΑ ΗΠΕΙΡΟΥ", "ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΤΡΑΠΕΖΑ ΘΕΣΣΑΛΙΑΣ", "ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΤΡΑΠΕΖΑ ΚΑΡΔΙΤΣΑΣ", "ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΤΡΑΠΕΖΑ ΧΑΝΙΩΝ", "ΑΛΛΗ"}
    Public IDTypeList() As String = {"ΑΤ - Ταυτότητα", "ΔΙ - Διαβατήριο", "ΕΑ - Ελληνικής Αστυνομίας", "ΕΣ - Ελληνικού Στρατού", "ΛΙ - Λιμενικού Σώματος", "ΠΝ - Πολεμικού Ναυτικού", "ΠΑ - Πολεμικής Αεροπορίας", "ΠΣ - Πυροσβεστικού Σώματος", "ΚΑ - Κέντρου Αλλοδαπών", "ΕΔΤ - Πολιτικός Πρόσφυγας", "ΕΕ - Ταυτότητα ΕΕ", "ΧΤ - Χωρίς Ταυτότητα (Ανήλικοι)", "ΕΙΔ - Δελτίο Πολιτικού Πρόσφυγα", "Άδεια Παραμονής Πρόσφυγα", "Ειδικό Δελτίο Πρόσφυγα Ανθρωπιστικού Καθεστώτος", "Εντολέας ΦΠ", "Ταυτότητα Ανθυγενή(Ν.139/1975)", "Ταυτότητα Ομογενούς"}

    Public FuelTypeList() As String = {"Πετρέλαιο εσωτερικής καύσης θέρμανσης", "Φωτιστικό πετρέλαιο (μπλε κηροζίνη)", "Φυσικό αέριο", "Υγραέριο", "Καυσόξυλα", "Βιομάζα (πέλετ)", "Θερμική ενέργεια μέσω τηλεθέρμανσης", "Ηλεκτρική ενέργεια"}
#End Region

#Region "Fill Services Categories"
    ''' <summary>
    ''' Empties the shared ServicesCategories list and adds 15 categories in a fixed order, TAXISnet
    ''' at index 0 through Λοιπά at index 14; because it clears first, calling it twice still leaves
    ''' 15 entries rather than 30.
    ''' </summary>
    Public Sub FillServicesCategories() 'Used: Admin Create File, Dataset Update
        ' ListCat points to the same list object as ServicesCategories, so Clear and Add change
        ' the shared list directly, with no copy to assign back afterwards.
        Dim ListCat As List(Of MyTaxFriendModule.DataServicesCategories) = ServicesCategories
        ListCat.Clear()

        Dim serv As New DataServicesCategories()

        serv.Title = "TAXISnet"
        serv.Icon = My.Resources.Resources.logos_aade
        ListCat.Add(serv)

        ' A new object is created for each category; reusing the previous one would change an
        ' entry already in the list and add the same reference twice.
        serv = New DataServicesCategories()
        serv.Title = "GovGR"
        serv.Icon = My.Resources.Resources.logos_govgr
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Ο.Π.Ε.Κ.Α."
        serv.Icon = My.Resources.Resources.logos_opeka
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Ε.Φ.Κ.Α."
        serv.Icon = My.Resources.Resources.logos_efka
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Ε.Ο.Π.Υ.Υ."
        serv.Icon = My.Resources.Resources.logos_eopyy
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Νοσοκομεία"
        serv.Icon = My.Resources.Resources.logos_hospital
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "K.E.A.O."
        serv.Icon = My.Resources.Resources.logos_keao
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Δ.ΥΠ.Α."
        serv.Icon = My.Resources.Resources.logos_dypa
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Ο.Π.Ε.Κ.Ε.Π.Ε."
        serv.Icon = My.Resources.Resources.logos_opekepe
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Δήμοι"
        serv.Icon = My.Resources.Resources.logos_municipality
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Α.Σ.Ε.Π."
        serv.Icon = My.Resources.Resources.logos_asep
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Επιμελητήρια"
        serv.Icon = My.Resources.Resources.logos_kede
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Γ.Ε.ΜΗ"
        serv.Icon = My.Resources.Resources.logos_gemi
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Κτηματολόγιο"
        serv.Icon = My.Resources.Resources.logos_ktimatologio
        ListCat.Add(serv)

        serv = New DataServicesCategories()
        serv.Title = "Λοιπά"
        serv.Icon = My.Resources.Resources.webservices32
        ListCat.Add(serv)

        ' Clears only the local reference; ServicesCategories keeps the filled list.
        ListCat = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' A single provider instance, private to the module, so only code in this module can use it.
    ''' </summary>
    Private TripleDes As New Security.Cryptography.TripleDESCryptoServiceProvider
    Public IntroCodeCrypt As String = ""
    Public PassMePleaseLog As String = "PLACEHOLDER_PASSWORD"
    Public PassMePlease As String = ""

#Region "Users Messages"
    Public UsersMessages_OnProgress As Boolean = False 'This Form will disply 5 Days Old Data with AntiSpam Protection for User Message
    Public UsersMessages_SearchUserIndex As Integer = -1 'To Display Messages For Normal User And Auto Marking as Seen
    Public UsersMessages_SearchType As Byte = 0 '0 = DB & Credentials | 1 = Keep
#End Region

End Module
