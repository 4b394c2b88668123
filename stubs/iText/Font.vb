' Stand-in for iText (PDF library), handing the work to PDFsharp.
Imports PdfSharp.Fonts

Namespace iText.IO.Font
    Public NotInheritable Class PdfEncodings
        Public Const IDENTITY_H As String = "Identity-H"
    End Class
End Namespace

Namespace iText.Kernel.Font
    Public Class PdfFont
        Friend ReadOnly Path As String
        Friend Sub New(path As String)
            Me.Path = path
        End Sub
    End Class

    Public NotInheritable Class PdfFontFactory
        ''' <summary>
        ''' The encoding argument is ignored in this stub, unlike iText, which builds the font with
        ''' that encoding; here the file is only handed to PDFsharp by path.
        ''' </summary>
        Public Shared Function CreateFont(path As String, encoding As String) As PdfFont
            FileFonts.Add(path)
            Return New PdfFont(path)
        End Function
    End Class

    ' Gives PDFsharp the font files by path; any other family name gets the last file loaded.
    Friend Class FileFonts
        Implements IFontResolver
        Private Shared ReadOnly files As New Dictionary(Of String, Byte())
        Private Shared last As String

        Friend Shared Sub Add(path As String)
            SyncLock files
                If Not files.ContainsKey(path) Then files(path) = System.IO.File.ReadAllBytes(path)
                last = path
                If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New FileFonts()
            End SyncLock
        End Sub

        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            SyncLock files
                Return New FontResolverInfo(If(files.ContainsKey(familyName), familyName, last))
            End SyncLock
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            SyncLock files
                Return files(faceName)
            End SyncLock
        End Function
    End Class
End Namespace
