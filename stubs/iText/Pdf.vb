' Stand-in for iText (PDF library), handing the work to PDFsharp.
Imports PdfSharp.Pdf.IO

Namespace iText.Kernel.Pdf
    Public Class PdfReader
        Friend ReadOnly Path As String
        Public Sub New(path As String)
            Me.Path = path
        End Sub
    End Class

    Public Class PdfWriter
        Friend ReadOnly Path As String
        Public Sub New(path As String)
            Me.Path = path
        End Sub
    End Class

    Public Class PdfDocument
        Implements IDisposable
        Friend ReadOnly Doc As PdfSharp.Pdf.PdfDocument
        Private ReadOnly outPath As String
        Private closed As Boolean
        Public Sub New(reader As PdfReader, writer As PdfWriter)
            Doc = PdfSharp.Pdf.IO.PdfReader.Open(reader.Path, PdfDocumentOpenMode.Modify)
            outPath = writer.Path
        End Sub
        Public Sub Close()
            If closed Then Return
            closed = True
            Doc.Save(outPath)
            Doc.Close()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class
End Namespace

Namespace iText.Kernel.Pdf.Canvas.Draw
    ' Only imported by the program.
    Public Class SolidLine
    End Class
End Namespace
