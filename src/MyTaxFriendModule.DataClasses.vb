Imports System.Security.Cryptography

Partial Module MyTaxFriendModule

    Partial Class DataUsers
        ''' <summary>
        ''' A new client starts with an empty list of dependants and with the titles of the other
        ''' codes, kept encrypted like the codes themselves (UserEdit matches them by title).
        ''' </summary>
        Public Sub New()
            ' ExportAll reads this list's Count for every client, so it has to exist even when the
            ' client has no entries.
            AsfalistikiEnimerotita_EmmesaList = New List(Of DataAsfalistikiIkanotitaEmmesa)
            IDNumber = "" : HomeAddress_Number = "" : WorkAddress_Number = "" ' ExportAll writes these with .ToString
            ' GetFields with no arguments returns only public fields, so public Date fields get 1
            ' January 1900 and Date properties keep their default.
            For Each d In GetType(DataUsers).GetFields().Where(Function(x) x.FieldType Is GetType(Date)) : d.SetValue(Me, DateSerial(1900, 1, 1)) : Next ' blank dates, as the card writes them
            ' ExportAll writes the title fields as they are held, without ValueEncryptedOrNot, and
            ' CodesProc_GetStringFromListview decrypts a title before comparing it with row text.
            Codes_IKA_Title = EncryptMe("ΙΚΑ")
            Codes_OAEE_Title = EncryptMe("ΟΑΕΕ")
            Codes_Epimelitirio_Title = EncryptMe("Επιμελητήριο")
            Codes_GEMI_Title = EncryptMe("ΓΕΜΗ")
            Codes_Dimos_Title = EncryptMe("Δήμος")
            Codes_Ermis_Title = EncryptMe("Ermis(e - ΚΕΠ")
            Codes_OAED_Title = EncryptMe("ΔΥΠΑ")
            Codes_KEAO_Title = EncryptMe("ΚΕΑΟ")
            ' Both KEAO entries share one title, so CodesProc_GetStringFromListview tells them
            ' apart by order: ignorehowmany 0 gives the first matching row and 1 the second.
            Codes_KEAO_Title2 = EncryptMe("ΚΕΑΟ")
            Codes_EOPYY_Title = EncryptMe("ΕΟΠΥΥ")
            Codes_timologio_Title = EncryptMe("e-Timologio")
            Codes_timologio_FilikosTitle = EncryptMe("e-Timologio (Φιλικοί κωδικοί)")
        End Sub

        Public ReadOnly Property FullName As String
            Get
                ' Surname comes first, then a space. An empty first name leaves a trailing space.
                Return Eponimo & " " & Onoma
            End Get
        End Property

        ''' <summary>
        ''' A copy of the client, which the import wizard fills in place of the stored record.
        ''' </summary>
        Public Function Clone() As DataUsers
            ' MemberwiseClone copies references, so the clone and the original share the same
            ' AsfalistikiEnimerotita_EmmesaList, and a change to that list shows in both.
            Return CType(MemberwiseClone(), DataUsers)
        End Function
    End Class

    ''' <summary>
    ''' A car is tied to its client only through AFMOwner, and ExportAll writes cars as separate
    ''' elements.
    ''' </summary>
    Class DataCars
        Public AFMOwner As String
        Public Plate As String
        Public Description As String
        Public Year As String
        Public InsuranceCompany As String
        ''' <summary>
        ''' 1 January 1900 serves as the blank date, as in the DataUsers constructor.
        ''' </summary>
        Public InsuranceEndDate As Date = DateSerial(1900, 1, 1)
        Public CarType As String
        Public CarColor As String
        Public Active As Boolean = True
    End Class

    Class DataChildren
        Public AFMOwner As String
        Public Surname As String
        Public Firstname As String
        Public FathersName As String
        Public MothersName As String
        Public BirthDate As Date = DateSerial(1900, 1, 1)
        Public AMKA As String
        Public AFM As String
        ''' <summary>
        ''' These start at -1, and ExportAll writes them as "-1" until they are set.
        ''' </summary>
        Public EducationType As Integer = -1
        Public Gender As Integer = -1
        Public UniversityID As String
        Public IEKRegistrationDate As Date = DateSerial(1900, 1, 1)
        Public SchoolID As String
        Public SchoolName As String
        Public SchoolClass As String
        Public SchoolYear As String
        Public SchoolEndDate As Date = DateSerial(1900, 1, 1)

        ''' <summary>
        ''' A copy of the child with the named fields left unset (as on a new DataChildren).
        ''' </summary>
        Public Function CloneExcept(ParamArray names() As String) As DataChildren
            Dim TheCopy As DataChildren = CType(MemberwiseClone(), DataChildren)
            ' A fresh instance supplies each field's default, so a reset date becomes 1 January
            ' 1900, a reset integer -1 and a reset string Nothing. For example, CloneExcept("AFM",
            ' "BirthDate") keeps every other value and clears those two.
            Dim Fresh As New DataChildren
            For Each thename As String In names
                ' Names must match public field names exactly. For any other name GetField returns
                ' Nothing and the next line throws.
                Dim thefield = GetType(DataChildren).GetField(thename)
                thefield.SetValue(TheCopy, thefield.GetValue(Fresh))
            Next
            Return TheCopy
        End Function
    End Class

    Class DataHospitals
        Public AFM As String
        Public HospitalName As String
        Public Username As String
        Public Password As String
    End Class

    Class DataHospitalsNames
        Public HospitalName As String
        Public HospitalWebsite As String
    End Class

    Class DataHeatInvoice
        Public Year As String
        Public ClientAFM As String
        Public InvoiceNumber As String
        Public InvoiceDate As Date
        Public InvoiceCompany As String
        Public InvoiceAFM As String
        Public InvoiceMoney As Decimal
        Public IsKoinoxrista As Boolean
        Public KoinoxristaInvoice As String = "" ' the copy button reads it with Regex.Match
        Public KoinoxristaDiaxeiristisAFM As String
        Public KoinoxristaMoney As Decimal
        Public AttachmentFile As String
        Public IsDone As Boolean
    End Class

    Class DataIndexOfFields
        ''' <summary>
        ''' The GetIndexOfFields lookups compare FieldCodeID and FieldName with exact string
        ''' equality and return the first match in list order.
        ''' </summary>
        Public FieldCodeID As String
        Public FieldName As String
        Public FieldType As String
    End Class

    ''' <summary>
    ''' One service: the 8 columns of services.dat, in their order.
    ''' </summary>
    Class DataServices
        Public ServiceGroup As String
        Public ServiceName As String
        Public ServiceTag As String
        Public ServiceRequired As String
        Public ServiceText As String
        Public ServiceTooltip As String
        Public ServiceURL As String
        Public ServiceHelpURL As String
    End Class

    Class DataServicesCategories
        Public Title As String
        Public Icon As Image
    End Class

    Class DataCommandsSet
        ''' <summary>
        ''' ImportCommandsSet and ExportCommandsSet map these three fields to the Info, Type and
        ''' CommandGo attributes.
        ''' </summary>
        Public CommandDescription As String
        Public CommandType As String
        Public CommandGo As String
    End Class

    Class DataE9_P1Properties
        Public ATAK As String
        Public KAEK As String
        Public Dimos As String
        Public Diefthinsi As String
        Public TK As String
        Public Size As Decimal
        Public ArithosParoxis As String
    End Class

    Class DataErganiDigitalCard
        Public Parartima As String
        Public Worker_AFM As String
        Public Worker_LastName As String
        Public Worker_FirstName As String
        Public Worker_DateStart As Date
        Public Worker_DateEnd As Date
    End Class

    Class DataErganiActiveWorkers
        Public AFM As String
        Public FirstName As String
        Public LastName As String
        Public FathersName As String
        Public Parartima As String
        Public DateStart As String
    End Class

    Class DataErganiCalendar
        Public Parartima As String
        Public Worker_AFM As String
        Public Worker_FirstName As String
        Public Worker_LastName As String
        Public Worker_WorkDate As Date
        Public IsDigitalDeclaration As String
        Public IsDigitalCard As String
        Public BreakStatus As String
        Public WorkStatus As String
    End Class

    ''' <summary>
    ''' TripleDES over the text (UTF-16), Base64 out; key and IV from a truncated SHA1 of the key.
    ''' </summary>
    Class Simple3Des
        ''' <summary>
        ''' The key and IV are set once in the constructor, and each encrypt or decrypt call builds
        ''' a new transform from them.
        ''' </summary>
        Private ReadOnly TheTripleDes As New TripleDESCryptoServiceProvider

        Private Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
            Dim hash() As Byte = New SHA1CryptoServiceProvider().ComputeHash(System.Text.Encoding.Unicode.GetBytes(key))
            ' ReDim Preserve cuts or pads the 20-byte SHA1 result to the requested length. With
            ' KeySize 192, 192 \ 8 = 24, so four zero bytes follow the hash. With BlockSize 64
            ' only the first 8 bytes remain.
            ReDim Preserve hash(length - 1)
            Return hash
        End Function

        Sub New(ByVal key As String)
            TheTripleDes.Key = TruncateHash(key, TheTripleDes.KeySize \ 8)
            TheTripleDes.IV = TruncateHash("", TheTripleDes.BlockSize \ 8)
        End Sub

        Public Function EncryptData(ByVal plaintext As String) As String
            ' Text is encoded as UTF-16, so DecryptData must decode with the same encoding.
            Dim plaintextBytes() As Byte = System.Text.Encoding.Unicode.GetBytes(plaintext)
            Dim ms As New System.IO.MemoryStream
            Using encStream As New CryptoStream(ms, TheTripleDes.CreateEncryptor(), CryptoStreamMode.Write)
                encStream.Write(plaintextBytes, 0, plaintextBytes.Length)
                ' FlushFinalBlock pads and writes the last block. It must come before ToArray, or
                ' the output would lack its final block.
                encStream.FlushFinalBlock()
                Return Convert.ToBase64String(ms.ToArray)
            End Using
        End Function

        Public Function DecryptData(ByVal encryptedtext As String) As String
            ' Input that is not Base64 throws a FormatException here, before any decryption.
            Dim encryptedBytes() As Byte = Convert.FromBase64String(encryptedtext)
            Dim ms As New System.IO.MemoryStream
            Using decStream As New CryptoStream(ms, TheTripleDes.CreateDecryptor(), CryptoStreamMode.Write)
                decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
                ' A wrong key or altered text can make the padding check here throw a
                ' CryptographicException.
                decStream.FlushFinalBlock()
                Return System.Text.Encoding.Unicode.GetString(ms.ToArray)
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Sorts a ListView by the text of one column, ascending.
    ''' </summary>
    Class ListViewItemComparerAsc
        Implements IComparer
        ''' <summary>
        ''' The column index must exist in every item being compared, or SubItems throws.
        ''' </summary>
        Private ReadOnly col As Integer

        Public Sub New(ByVal column As Integer)
            col = column
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' The comparison is on text with the current culture, so numbers sort as strings. For
            ' example, "10" comes before "9".
            Return String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
        End Function
    End Class
End Module
