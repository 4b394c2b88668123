' Manages the program's stored data and settings. It backs up the main data file and looks up
' field names, codes and types in the shared IndexOfFields list. It fills and reads a five-column
' ListView of login codes, and saves or loads command sets as XML files in the services folder.
' Command sets pass through the shared ActiveCommandSet list and
' CommandsSettings_TypeLoginRequired: ImportCommandsSet fills them from a file, and
' ExportCommandsSet writes them back out.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Data
Imports System.Xml.XPath
Imports System.Xml
Imports System.Reflection
Imports ClosedXML.Excel
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Support.UI

Partial Module MyTaxFriendModule

    ''' <summary>
    ''' Copies mtf4.dat to a file named after CreateDateID(). CopyFile is called without overwrite,
    ''' so if a backup with the same name already exists the copy throws and the function returns
    ''' False instead of replacing it.
    ''' </summary>
    Public Function AutoBackupProcedure() As Boolean
        Dim thebackupname As String = "mtf4_" & CreateDateID() & ".bak"
        Try
            My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "mtf4.dat", RealDirectoryPath() & thebackupname)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Scans IndexOfFields in order and returns the first field name whose code ID matches, or an
    ''' empty string when nothing matches or the list is empty.
    ''' </summary>
    Public Function GetIndexOfFieldsNamebyID(ByVal fieldindex As String) As String
        If IndexOfFields.Count > 0 Then
            For i As Integer = 0 To IndexOfFields.Count - 1
                If IndexOfFields(i).FieldCodeID = fieldindex Then
                    Return IndexOfFields(i).FieldName
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' This is the reverse of GetIndexOfFieldsNamebyID. The first entry whose name matches wins,
    ''' and an empty string means no match.
    ''' </summary>
    Public Function GetIndexOfFieldsIDByName(ByVal fieldname As String) As String
        If IndexOfFields.Count > 0 Then
            For i As Integer = 0 To IndexOfFields.Count - 1
                If IndexOfFields(i).FieldName = fieldname Then
                    Return IndexOfFields(i).FieldCodeID
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The argument may be either a field name or a code ID. The first entry matching either one
    ''' supplies the type.
    ''' </summary>
    Public Function GetIndexOfFieldsType(ByVal fieldname As String) As String
        If IndexOfFields.Count > 0 Then
            For i As Integer = 0 To IndexOfFields.Count - 1
                If IndexOfFields(i).FieldName = fieldname Or IndexOfFields(i).FieldCodeID = fieldname Then
                    Return IndexOfFields(i).FieldType
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Removes every occurrence of both prefixes anywhere in the string, so "Car_X1" and "Child_X1"
    ''' both become "X1".
    ''' </summary>
    Public Function GetIndexCodeIDWithoutList(ByVal thecodeid As String) As String
        thecodeid = thecodeid.Replace("Car_", "")
        thecodeid = thecodeid.Replace("Child_", "")
        Return thecodeid
    End Function

    ''' <summary>
    ''' Each row holds the title as its text, then subitems 1 to 4: the tameio value, the username,
    ''' a masked password and the key. The real password is kept only in Tag. An index of -1 appends
    ''' a new row; any other index overwrites that row, which must already have its four subitems.
    ''' Entries missing a username or password are silently dropped.
    ''' </summary>
    Public Sub CodesProc_AddEntryToListview(ByVal theindex As Integer, ByVal thelistview As ListView, ByVal thetitle As String, ByVal theusername As String, ByVal thepassword As String, ByVal thekey As String, Optional ByVal thetameio As String = "")
        If theusername = "" Or thepassword = "" Then
            Exit Sub
        End If
        With thelistview
            If theindex = -1 Then
                .Items.Add(thetitle)
                .Items(.Items.Count - 1).SubItems.Add(thetameio)
                .Items(.Items.Count - 1).SubItems.Add(theusername)
                .Items(.Items.Count - 1).SubItems.Add("*****")
                .Items(.Items.Count - 1).SubItems.Add(thekey)
                .Items(.Items.Count - 1).Tag = thepassword
            Else
                .Items(theindex).Text = thetitle
                .Items(theindex).SubItems(1).Text = thetameio
                .Items(theindex).SubItems(2).Text = theusername
                .Items(theindex).SubItems(3).Text = "*****"
                .Items(theindex).SubItems(4).Text = thekey
                .Items(theindex).Tag = thepassword
            End If
        End With
    End Sub

    ''' <summary>
    ''' Counts the rows whose title text equals "ΚΕΑΟ". Because the counter is a Byte and Visual
    ''' Basic checks integer overflow, a 256th match would raise an OverflowException.
    ''' </summary>
    Public Function CodesProc_HowManyKEAO(ByVal thelistview As ListView) As Byte
        Dim howmany As Byte = 0
        With thelistview
            If .Items.Count = 0 Then
                Return 0
            End If
            For i As Integer = 0 To .Items.Count - 1
                If .Items(i).Text = "ΚΕΑΟ" Then
                    howmany += 1
                End If
            Next
        End With
        Return howmany
    End Function

    ''' <summary>
    ''' The title arrives encrypted and is decrypted before comparing. The part argument selects the
    ''' column: 1 is the username, 2 is the password from Tag, 3 is the key and 4 is the tameio
    ''' subitem. Any other part lets the loop run on and ends with an empty string.
    ''' </summary>
    Public Function CodesProc_GetStringFromListview(ByVal thelistview As ListView, ByVal thetitle As String, ByVal thepart As Byte, Optional ByVal ignorehowmany As Byte = 0) As String
        If thelistview.Items.Count = 0 Then
            Return ""
        End If
        thetitle = DecryptMe(thetitle)
        Dim doings As Byte = 0
        With thelistview
            For i As Integer = 0 To .Items.Count - 1
                If .Items(i).Text = thetitle Then
                    ' With ignorehowmany = 0 the first matching row answers. With 1, the first
                    ' match only sets doings to 1 and the second matching row is returned.
                    If doings = ignorehowmany Then
                        Select Case thepart
                            Case 1
                                Return .Items(i).SubItems(2).Text
                            Case 2
                                Return .Items(i).Tag
                            Case 3
                                Return .Items(i).SubItems(4).Text
                            Case 4
                                Return .Items(i).SubItems(1).Text
                        End Select
                    Else
                        doings = 1
                    End If
                End If
            Next
        End With
        Return ""
    End Function

    ''' <summary>
    ''' Each row's text must be a numeric index into UsersInfo, otherwise CInt throws. For rows "3"
    ''' and "7" the result is UsersInfo(3).AFM &amp; "|" &amp; UsersInfo(7).AFM.
    ''' </summary>
    Public Function CodesProc_CreateUsersMessagesStringFromListview(ByVal thelistview As ListView) As String
        If thelistview.Items.Count = 0 Then
            Return ""
        End If
        Dim thetext As String = ""
        For i = 0 To thelistview.Items.Count - 1
            If i = 0 Then
                thetext = UsersInfo(CInt(thelistview.Items(i).Text)).AFM
            Else
                thetext &= "|" & UsersInfo(CInt(thelistview.Items(i).Text)).AFM
            End If
        Next
        Return thetext
    End Function

    Public Sub ImportCommandsSet(ByVal file As String)
        ' The list is cleared before the existence check, so a missing file leaves an empty
        ' command set rather than the previous one.
        ActiveCommandSet.Clear()
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\services\" & file & ".mco") Then
            ' Setting XmlResolver to Nothing stops the reader from resolving external resources
            ' named in the file.
            Dim reader As XmlReader = New XmlTextReader(RealDirectoryPath() & "\services\" & file & ".mco") With {.XmlResolver = Nothing}
            Try
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    If reader.Name = "Settings" Then
                        If reader.AttributeCount > 0 Then
                            ' The attribute name must keep this exact spelling, because
                            ' ExportCommandsSet writes it the same way.
                            reader.MoveToAttribute("LoginReqyuired")
                            CommandsSettings_TypeLoginRequired = reader.Value
                        End If
                    End If
                    If reader.Name = "Command" Then
                        If reader.AttributeCount > 0 Then
                            Dim thenewcommand = New DataCommandsSet
                            With thenewcommand
                                reader.MoveToAttribute("Info")
                                .CommandDescription = reader.Value
                                reader.MoveToAttribute("Type")
                                .CommandType = reader.Value
                                reader.MoveToAttribute("CommandGo")
                                .CommandGo = reader.Value
                            End With
                            ' Only Command elements that carry attributes become entries, and they
                            ' are kept in file order.
                            ActiveCommandSet.Add(thenewcommand)
                        End If
                    End If
                End If
            Loop
            Finally
                reader.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole document to the mco5.tmp file first and only then copies it over the target
    ''' .mco file. A failure while writing therefore never touches an existing command file.
    ''' </summary>
    Public Function ExportCommandsSet(ByVal file As String) As Boolean
        Try
            Dim filewritercmd As XmlTextWriter
            Dim theencode As New UnicodeEncoding
            ' UnicodeEncoding makes the file UTF-16, and the XML declaration written by
            ' WriteStartDocument states that encoding.
            filewritercmd = New XmlTextWriter(RealDirectoryPath() & "mco5.tmp", theencode)
            filewritercmd.Formatting = Formatting.Indented
            filewritercmd.Indentation = 3
            filewritercmd.WriteStartDocument()
            filewritercmd.WriteStartElement("MyTaxFriend5ServiceCommands")
            filewritercmd.WriteStartElement("Settings")
            filewritercmd.WriteAttributeString("LoginReqyuired", CommandsSettings_TypeLoginRequired)
            filewritercmd.WriteEndElement()
            If ActiveCommandSet.Count > 0 Then
                With ActiveCommandSet
                    For i As Integer = 0 To .Count - 1
                        filewritercmd.WriteStartElement("Command")
                        filewritercmd.WriteAttributeString("Info", .Item(i).CommandDescription)
                        filewritercmd.WriteAttributeString("Type", .Item(i).CommandType)
                        filewritercmd.WriteAttributeString("CommandGo", .Item(i).CommandGo)
                        filewritercmd.WriteEndElement()
                    Next
                End With
            End If
            filewritercmd.Close()
            Try
                ' A failure here is only reported. Execution then continues, so the copy below
                ' fails and the function returns False.
                If My.Computer.FileSystem.DirectoryExists(RealDirectoryPath() & "\services") = False Then
                    My.Computer.FileSystem.CreateDirectory(RealDirectoryPath() & "\services")
                End If
            Catch ex As Exception
                MsgBox("Ο κατάλογος αρχείων εντολών δεν μπορεί να δημιουργηθεί." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Αρχείο δεν αποθηκεύτηκε")
            End Try
            Try
                ' This copy overwrites an existing .mco file. If the copy or the delete fails,
                ' False is returned without any message.
                My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "mco5.tmp", RealDirectoryPath() & "\services\" & file & ".mco", True)
                My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mco5.tmp")
                Return True
            Catch ex As Exception
                Return False
            End Try
        Catch ex As Exception
            ' Removes any partial temporary file. Errors from that removal are ignored so the
            ' original error can still be shown.
            Try
                My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mco5.tmp")
            Catch ex1 As Exception

            End Try
            MsgBox("Το αρχείο εντολών δεν αποθηκεύτηκε." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Αρχείο δεν αποθηκεύτηκε")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Routes stored values through EncryptMe only while the global all-data-encryption setting is
    ''' on, and otherwise returns them unchanged.
    ''' </summary>
    Public Function ValueEncryptedOrNot(ByVal thevalue As String) As String
        If CommandsSettings_IsAllDataCrypt Then
            Return EncryptMe(thevalue)
        Else
            Return thevalue
        End If
    End Function

End Module
