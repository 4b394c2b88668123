' Loads the service catalogue and the user settings from files in the folder given by
' RealDirectoryPath, and answers lookups against that catalogue. Both service importers fill the
' shared ServicesData list: one from a pipe-separated text file, one from an XML file that also
' fills HospitalsNamesInfo. The Get functions search ServicesData by tag, so they find nothing
' until one importer has run. ExportSettings and ImportSettings exchange one value per line, and
' each value's position is the only thing that identifies it.
Imports System.IO
Imports System.Text
Imports System.Xml


Partial Module MyTaxFriendModule

    Public Sub ImportServices()
        ' A missing file exits before the Clear, so any previously loaded services stay in place.
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "services.dat") = False Then Exit Sub

        ServicesData.Clear()
        Dim Import() As String
        Import = File.ReadAllLines(RealDirectoryPath() & "services.dat", Encoding.Default)

        For Each line As String In Import
            Dim Cols() As String
            Cols = Split(line, "|")
            ' A line is used only if it splits into exactly eight fields and does not start with
            ' "="; for example "a|b|c" (three fields) is skipped. A field that contains a pipe
            ' therefore drops the whole line.
            If Cols.Count = 8 And line.StartsWith("=") = False Then
                Dim temp As New DataServices
                With temp
                    .ServiceGroup = Cols(0)
                    .ServiceName = Cols(1)
                    .ServiceTag = Cols(2)
                    .ServiceRequired = Cols(3)
                    .ServiceText = Cols(4)
                    .ServiceTooltip = Cols(5)
                    .ServiceURL = Cols(6)
                    .ServiceHelpURL = Cols(7)
                End With
                ServicesData.Add(temp)
            End If
        Next
    End Sub

    Public Sub ImportServicesFromXML()
        ' Both lists are emptied before the file check, so a missing services_new.dat leaves both
        ' empty, unlike ImportServices.
        ServicesData.Clear()
        HospitalsNamesInfo.Clear()

        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "services_new.dat") = True Then
            Dim reader As XmlReader = New XmlTextReader(RealDirectoryPath() & "services_new.dat")
            Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    If reader.Name = "Service" Then
                        ' Only Service elements that carry attributes become entries; each named
                        ' attribute is read by moving the reader onto it.
                        If reader.AttributeCount > 0 Then
                            Dim temp As New DataServices
                            With temp
                                reader.MoveToAttribute("Group") : .ServiceGroup = reader.Value
                                reader.MoveToAttribute("Name") : .ServiceName = reader.Value
                                reader.MoveToAttribute("Tag") : .ServiceTag = reader.Value
                                reader.MoveToAttribute("Required") : .ServiceRequired = reader.Value
                                reader.MoveToAttribute("Text") : .ServiceText = reader.Value
                                reader.MoveToAttribute("Tooltip") : .ServiceTooltip = reader.Value
                                reader.MoveToAttribute("URL") : .ServiceURL = reader.Value
                                reader.MoveToAttribute("HelpURL") : .ServiceHelpURL = reader.Value

                                ' Entries in this one group are also copied into
                                ' HospitalsNamesInfo, taking the name from Text and the website
                                ' from HelpURL; they stay in ServicesData as well.
                                If .ServiceGroup = "Νοσοκομεία" Then
                                    Dim temphospital As New DataHospitalsNames
                                    temphospital.HospitalName = .ServiceText
                                    temphospital.HospitalWebsite = .ServiceHelpURL
                                    HospitalsNamesInfo.Add(temphospital)
                                End If
                            End With
                            ServicesData.Add(temp)
                        End If
                    End If
                End If
            End While
            Finally
            ' Closing in Finally releases the file even when a read throws partway; entries added
            ' before the error remain in the lists.
            reader.Close()
            End Try
        End If
    End Sub

    Public Sub ExportSettings()
        ' Lines go to a temporary file first, and settings.dat is replaced only after all fifteen
        ' lines are written. Their order must match the indexes read in ImportSettings.
        FileOpen(1, RealDirectoryPath() & "settingstemp.dat", OpenMode.Output)
        PrintLine(1, CommandsSettings_PackageVersion.ToString.Trim)
        PrintLine(1, CommandsSettings_WindowSizeHeight.ToString.Trim)
        PrintLine(1, CommandsSettings_UsersMessagesString.Trim)
        PrintLine(1, CommandsSettings_ClientsColumnsSettings.Trim)
        ' Booleans are written as integers through CInt, so True becomes -1 and False becomes 0;
        ' CBool reads either back on import.
        PrintLine(1, CInt(CommandsSettings_SaveOnExit))
        PrintLine(1, CInt(CommandsSettings_RefreshOnType))
        PrintLine(1, FillFromTo_StringList_SeparatedString(CategoriesList))
        PrintLine(1, CInt(CommandsSettings_ShowOnlyCommands))
        PrintLine(1, FillFromTo_StringList_SeparatedString(FavoritesList))
        PrintLine(1, CInt(CommandsSettings_IsAllDataCrypt))
        PrintLine(1, CommandsSettings_AADEBI_Username.Trim)
        PrintLine(1, CommandsSettings_AADEBI_Password.Trim)
        PrintLine(1, CInt(CommandsSettings_ShowInactiveUsers))
        PrintLine(1, CommandsSettings_SeleniumWaitTime.ToString.Trim)
        PrintLine(1, CInt(CommandsSettings_AppBarActivation))
        FileClose(1)

        Try
            ' The move overwrites settings.dat. A failure here is shown to the user and leaves
            ' settingstemp.dat on disk.
            My.Computer.FileSystem.MoveFile(RealDirectoryPath() & "settingstemp.dat", RealDirectoryPath() & "settings.dat", True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Settings Error")
        End Try
    End Sub

    Public Sub ImportSettings()
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "settings.dat") = False Then Exit Sub

        Dim Import() As String
        Import = File.ReadAllLines(RealDirectoryPath() & "settings.dat", Encoding.Default)

        ' Each setting is read only if its line exists, so an older file with fewer lines leaves
        ' the later settings at their current values. A non-numeric or non-boolean line makes CInt
        ' or CBool throw.
        If Import.Count > 0 Then CommandsSettings_PackageVersion = CInt(Import(0))
        If Import.Count > 1 Then CommandsSettings_WindowSizeHeight = CInt(Import(1))
        If Import.Count > 2 Then CommandsSettings_UsersMessagesString = Import(2)
        If Import.Count > 3 Then CommandsSettings_ClientsColumnsSettings = Import(3)
        If Import.Count > 4 Then CommandsSettings_SaveOnExit = CBool(Import(4))
        If Import.Count > 5 Then CommandsSettings_RefreshOnType = CBool(Import(5))
        If Import.Count > 6 Then FillFromTo_SeparatedString_StringList(Import(6), CategoriesList)
        If Import.Count > 7 Then CommandsSettings_ShowOnlyCommands = CBool(Import(7))
        If Import.Count > 8 Then FillFromTo_SeparatedString_StringList(Import(8), FavoritesList)
        If Import.Count > 9 Then CommandsSettings_IsAllDataCrypt = CBool(Import(9))
        If Import.Count > 10 Then CommandsSettings_AADEBI_Username = Import(10)
        If Import.Count > 11 Then CommandsSettings_AADEBI_Password = Import(11)
        If Import.Count > 12 Then CommandsSettings_ShowInactiveUsers = CBool(Import(12))
        If Import.Count > 13 Then CommandsSettings_SeleniumWaitTime = CInt(Import(13))
        If Import.Count > 14 Then CommandsSettings_AppBarActivation = CBool(Import(14))
    End Sub

    ''' <summary>
    ''' Each tag lookup scans ServicesData in order and returns the first entry whose tag matches;
    ''' if nothing matches, the string lookups return "".
    ''' </summary>
    Public Function GetServiceURL(servicetag As String) As String 'Επιστρέφει το URL από το Tag
        If ServicesData.Count > 0 Then
            For i As Integer = 0 To ServicesData.Count - 1
                If ServicesData(i).ServiceTag = servicetag Then
                    Return ServicesData(i).ServiceURL
                End If
            Next
        End If
        Return ""
    End Function

    Public Function GetServiceHelpURL(servicetag As String) As String 'Επιστρέφει το Helper URL από το Tag
        If ServicesData.Count > 0 Then
            For i As Integer = 0 To ServicesData.Count - 1
                If ServicesData(i).ServiceTag = servicetag Then
                    Return ServicesData(i).ServiceHelpURL
                End If
            Next
        End If
        Return ""
    End Function

    Public Function GetServiceName(servicetag As String) As String 'Επιστρέφει το όνομα του φορέως από το Tag
        If ServicesData.Count > 0 Then
            For i As Integer = 0 To ServicesData.Count - 1
                If ServicesData(i).ServiceTag = servicetag Then
                    ' The group and the text are joined with ": ", so group "G" and text "T" give
                    ' "G: T".
                    Return ServicesData(i).ServiceGroup & ": " & ServicesData(i).ServiceText
                End If
            Next
        End If
        Return ""
    End Function

    Public Function GetServiceDescription(servicetag As String) As String 'Επιστρέφει την περιγραφή (Tooltip) από το Tag
        If ServicesData.Count > 0 Then
            For i As Integer = 0 To ServicesData.Count - 1
                If ServicesData(i).ServiceTag = servicetag Then
                    Return ServicesData(i).ServiceTooltip
                End If
            Next
        End If
        Return ""
    End Function

    Public Function GetServiceTextFromTag(servicetag As String) As String
        If ServicesData.Count > 0 Then
            For i As Integer = 0 To ServicesData.Count - 1
                If ServicesData(i).ServiceTag = servicetag Then
                    Return ServicesData(i).ServiceText
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Returns the position of the first match in ServicesData, or -1 when no tag matches or the
    ''' list is empty.
    ''' </summary>
    Public Function GetServiceIndexByTag(servicetag As String) As Integer
        If ServicesData.Count > 0 Then
            For i As Integer = 0 To ServicesData.Count - 1
                If ServicesData(i).ServiceTag = servicetag Then
                    Return i
                End If
            Next
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Takes the first space-separated word as the surname and the remaining words as the name. For
    ''' example, "AAA  BB CC" with "s" gives "AAA" and with "f" gives "BB CC". Runs of spaces are
    ''' dropped, and the remaining words are rejoined with a single space.
    ''' </summary>
    Public Function GetUserSurnameOrName(thefullname As String, whatpart As String)
        Dim arrname() As String = thefullname.Split(New String() {" "}, StringSplitOptions.RemoveEmptyEntries)
        Dim surname As String = ""
        Dim name As String = ""

        If arrname.Length > 0 Then surname = arrname(0)
        ' With a single word, name stays "", so "f" returns an empty string.
        If arrname.Length > 1 Then name = String.Join(" ", arrname.Skip(1))

        Select Case whatpart
            Case "s"
                Return surname
            Case "f"
                Return name
            Case Else
                ' Any code other than "s" or "f" returns the input unchanged. With no As clause
                ' the result is an Object, and a Nothing input throws at the Split.
                Return thefullname
        End Select
    End Function

End Module
