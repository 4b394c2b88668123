' Stand-in for iText (PDF library), handing the work to PDFsharp.
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.AcroForms
Imports PdfSharp.Drawing
Imports iText.Forms.Fields

Namespace iText.Forms
    Public Class PdfAcroForm
        Private ReadOnly form As PdfSharp.Pdf.AcroForms.PdfAcroForm
        Friend Sub New(form As PdfSharp.Pdf.AcroForms.PdfAcroForm)
            Me.form = form
        End Sub
        Public Function GetField(name As String) As PdfFormField
            If form Is Nothing Then Return Nothing
            Return Find(form.Elements.GetArray("/Fields"), "", name)
        End Function

        ' Walks the field tree by full names (parent.child); PDFsharp's typed fields would need fonts.
        Private Function Find(fields As PdfArray, prefix As String, name As String) As PdfFormField
            If fields Is Nothing Then Return Nothing
            For Each item As PdfItem In fields
                Dim f As PdfDictionary = PdfFormField.Deref(item)
                If Not f.Elements.ContainsKey("/T") Then Continue For
                Dim full As String = prefix & f.Elements.GetString("/T")
                If full = name Then Return New PdfFormField(f, form, full)
                Dim found As PdfFormField = Find(f.Elements.GetArray("/Kids"), full & ".", name)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function
        Public Sub SetGenerateAppearance(generate As Boolean)
            ' SetValue with a font draws each text field's look; NeedAppearances lets viewers redraw them too.
            If form IsNot Nothing Then form.Elements.SetBoolean(PdfSharp.Pdf.AcroForms.PdfAcroForm.Keys.NeedAppearances, generate)
        End Sub
    End Class
End Namespace

Namespace iText.Forms.Fields
    Public NotInheritable Class PdfFormCreator
        Public Shared Function GetAcroForm(document As iText.Kernel.Pdf.PdfDocument, createNotExist As Boolean) As iText.Forms.PdfAcroForm
            Return New iText.Forms.PdfAcroForm(document.Doc.AcroForm)
        End Function
    End Class

    Public Class PdfFormField
        Private ReadOnly field As PdfDictionary
        Private ReadOnly form As PdfSharp.Pdf.AcroForms.PdfAcroForm
        Private ReadOnly name As String
        Friend Sub New(field As PdfDictionary, form As PdfSharp.Pdf.AcroForms.PdfAcroForm, name As String)
            Me.field = field
            Me.form = form
            Me.name = name
        End Sub

        Public Function SetValue(value As String) As PdfFormField
            If Inherited("/FT") = "/Btn" Then
                SetButton(value)
            Else
                field.Elements("/V") = New PdfString(If(value, ""), PdfStringEncoding.Unicode)
                ' The old look would hide the new value; viewers draw it anew (NeedAppearances).
                For Each w As PdfDictionary In Widgets()
                    w.Elements.Remove("/AP")
                Next
            End If
            Return Me
        End Function

        ' Text fields get an appearance drawn by PDFsharp in the given font, and that font is put in the
        ' form's resources and the field's /DA, so viewers that redraw fields (NeedAppearances) can show Greek.
        ' The whole font file is embedded: PDFsharp's subsets lose accented capitals (composite glyphs).
        Public Function SetValue(value As String, font As iText.Kernel.Font.PdfFont, fontSize As Single) As PdfFormField
            Dim text As PdfTextField = TryCast(form.Fields(name), PdfTextField)
            If text Is Nothing Then Return SetValue(value)
            text.Font = New XFont(font.Path, fontSize, XFontStyleEx.Regular, New XPdfFontOptions(PdfFontEncoding.Unicode, PdfFontEmbedding.EmbedCompleteFontFile))
            text.Text = If(value, "")
            Dim ap As PdfDictionary = text.Elements.GetDictionary("/AP")
            Dim n As PdfDictionary = If(ap Is Nothing, Nothing, ap.Elements.GetDictionary("/N"))
            Dim res As PdfDictionary = If(n Is Nothing, Nothing, n.Elements.GetDictionary("/Resources"))
            Dim fonts As PdfDictionary = If(res Is Nothing, Nothing, res.Elements.GetDictionary("/Font"))
            If fonts IsNot Nothing AndAlso fonts.Elements.Count > 0 Then
                Dim dr As PdfDictionary = form.Elements.GetDictionary("/DR")
                If dr Is Nothing Then dr = New PdfDictionary() : form.Elements("/DR") = dr
                Dim drFonts As PdfDictionary = dr.Elements.GetDictionary("/Font")
                If drFonts Is Nothing Then drFonts = New PdfDictionary() : dr.Elements("/Font") = drFonts
                drFonts.Elements("/StandInFont") = fonts.Elements(fonts.Elements.Keys.First())
                text.Elements.SetString("/DA", "/StandInFont " & fontSize.ToString(Globalization.CultureInfo.InvariantCulture) & " Tf 0 g")
            End If
            Return Me
        End Function

        Private Function Widgets() As List(Of PdfDictionary)
            Dim list As New List(Of PdfDictionary)
            Dim kids As PdfArray = field.Elements.GetArray("/Kids")
            If kids Is Nothing Then
                list.Add(field)
            Else
                For Each k As PdfItem In kids
                    list.Add(Deref(k))
                Next
            End If
            Return list
        End Function

        Friend Shared Function Deref(item As PdfItem) As PdfDictionary
            Dim r As PdfSharp.Pdf.Advanced.PdfReference = TryCast(item, PdfSharp.Pdf.Advanced.PdfReference)
            Return CType(If(r Is Nothing, item, r.Value), PdfDictionary)
        End Function

        ' A name-valued field key, or its nearest parent's (/FT is inheritable).
        Private Function Inherited(key As String) As String
            Dim d As PdfDictionary = field
            Do While d IsNot Nothing
                If d.Elements.ContainsKey(key) Then Return d.Elements.GetName(key)
                d = If(d.Elements.ContainsKey("/Parent"), Deref(d.Elements("/Parent")), Nothing)
            Loop
            Return ""
        End Function

        ' Check box or radio group: the widget whose on-state is named by value (or any on-state
        ' for "yes"/"on") is turned on, the others off.
        Private Sub SetButton(value As String)
            Dim chosen As String = "/Off"
            For Each w As PdfDictionary In Widgets()
                Dim state As String = "/Off"
                Dim ap As PdfDictionary = w.Elements.GetDictionary("/AP")
                Dim n As PdfDictionary = If(ap Is Nothing, Nothing, ap.Elements.GetDictionary("/N"))
                If n IsNot Nothing Then
                    For Each key As String In n.Elements.Keys
                        If key <> "/Off" AndAlso (String.Equals(key.Substring(1), value, StringComparison.OrdinalIgnoreCase) OrElse
                            (chosen = "/Off" AndAlso (String.Equals(value, "yes", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(value, "on", StringComparison.OrdinalIgnoreCase)))) Then
                            state = key
                        End If
                    Next
                End If
                If state <> "/Off" Then chosen = state
                w.Elements.SetName("/AS", state)
            Next
            field.Elements.SetName("/V", chosen)
        End Sub
    End Class
End Namespace
