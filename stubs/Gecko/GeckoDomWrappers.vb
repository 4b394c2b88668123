' Stand-in for Geckofx (the embedded Firefox browser control), not the real engine:
' the Gecko.DOM wrappers, built from an element's DomObject (an HtmlAgilityPack node).
Imports System.Net
Imports System.Text
Imports HtmlAgilityPack

Namespace Gecko.DOM
    Public Class DomEventTarget
        Private ReadOnly node As HtmlNode

        Friend Sub New(node As HtmlNode)
            Me.node = node
        End Sub

        Public Function CastToGeckoElement() As GeckoElement
            Return GeckoNode.Wrap(node)
        End Function
    End Class

    Public Class GeckoButtonElement
        Inherits GeckoHtmlElement

        Public Sub New(element As Object)
            MyBase.New(DirectCast(element, HtmlNode))
        End Sub
    End Class

    Public Class GeckoImageElement
        Inherits GeckoHtmlElement

        Public Sub New(element As Object)
            MyBase.New(DirectCast(element, HtmlNode))
        End Sub
    End Class

    Public Class GeckoInputElement
        Inherits GeckoHtmlElement

        Public Sub New(element As Object)
            MyBase.New(DirectCast(element, HtmlNode))
        End Sub

        Public ReadOnly Property Value As String
            Get
                ' This reads the value attribute, so a checkbox or radio without one gives ""
                ' here, where the DOM gives "on".
                Return If(GetAttribute("value"), "")
            End Get
        End Property
    End Class

    Public Class GeckoSelectElement
        Inherits GeckoHtmlElement

        Public Sub New(element As Object)
            MyBase.New(DirectCast(element, HtmlNode))
        End Sub

        Public ReadOnly Property Options As GeckoOptionsCollection
            Get
                Return New GeckoOptionsCollection(Node)
            End Get
        End Property
    End Class

    Public Class GeckoOptionsCollection
        Private ReadOnly selectNode As HtmlNode

        Friend Sub New(selectNode As HtmlNode)
            Me.selectNode = selectNode
        End Sub

        Public Function Item(index As UInteger) As GeckoOptionElement
            Return New GeckoOptionElement(selectNode.Descendants("option").ElementAt(CInt(index)), selectNode)
        End Function
    End Class

    Public Class GeckoOptionElement
        Inherits GeckoHtmlElement
        Private ReadOnly selectNode As HtmlNode

        Friend Sub New(node As HtmlNode, selectNode As HtmlNode)
            MyBase.New(node)
            Me.selectNode = selectNode
        End Sub

        ''' <summary>Selecting an option deselects the others of a single-choice list.</summary>
        Public Property Selected As Boolean
            Get
                ' This tests the selected attribute only, so the first option of a single-choice
                ' list with none marked reads false, though the DOM counts it selected.
                Return Node.Attributes("selected") IsNot Nothing
            End Get
            Set(value As Boolean)
                If value AndAlso selectNode.Attributes("multiple") Is Nothing Then
                    For Each o In selectNode.Descendants("option")
                        o.Attributes.Remove("selected")
                    Next
                End If
                If value Then Node.SetAttributeValue("selected", "selected") Else Node.Attributes.Remove("selected")
            End Set
        End Property
    End Class

    Public Class GeckoFormElement
        Inherits GeckoHtmlElement

        Public Sub New(element As Object)
            MyBase.New(DirectCast(element, HtmlNode))
        End Sub

        Public ReadOnly Property Elements As GeckoElementCollection
            Get
                ' Unlike the DOM's form.elements, this keeps image inputs and leaves out fieldset,
                ' output and object.
                Return New GeckoElementCollection(Node.Descendants().Where(Function(n) {"input", "select", "textarea", "button"}.Contains(n.Name)))
            End Get
        End Property

        Public Sub Submit()
            Send(Nothing)
        End Sub

        ''' <summary>
        ''' Sends the form's named, enabled fields with their current values (and the clicked
        ''' button's) to its action, by GET or by POST as its method says.
        ''' </summary>
        Friend Sub Send(submitter As HtmlNode)
            Dim pairs As New List(Of String)
            For Each n In Node.Descendants().Where(Function(x) Attr(x, "name") IsNot Nothing AndAlso Attr(x, "disabled") Is Nothing)
                Dim type = If(Attr(n, "type"), "").ToLower()
                Dim values As New List(Of String)
                Select Case n.Name
                    Case "input"
                        Select Case type
                            Case "checkbox", "radio" : If Attr(n, "checked") IsNot Nothing Then values.Add(If(Attr(n, "value"), "on"))
                            ' A clicked image button sends name=value here; a browser sends name.x
                            ' and name.y click coordinates instead.
                            Case "submit", "image", "button", "reset", "file" : If n Is submitter Then values.Add(If(Attr(n, "value"), ""))
                            Case Else : values.Add(If(Attr(n, "value"), ""))
                        End Select
                    Case "button" : If n Is submitter Then values.Add(If(Attr(n, "value"), ""))
                    Case "textarea" : values.Add(HtmlEntity.DeEntitize(n.InnerText))
                    Case "select"
                        Dim opts = n.Descendants("option").ToList()
                        Dim chosen = opts.Where(Function(o) Attr(o, "selected") IsNot Nothing).ToList()
                        If chosen.Count = 0 AndAlso opts.Count > 0 AndAlso Attr(n, "multiple") Is Nothing Then chosen.Add(opts(0))
                        values.AddRange(chosen.Select(Function(o) If(Attr(o, "value"), HtmlEntity.DeEntitize(o.InnerText).Trim())))
                End Select
                pairs.AddRange(values.Select(Function(v) WebUtility.UrlEncode(Attr(n, "name")) & "=" & WebUtility.UrlEncode(v)))
            Next
            Dim query = String.Join("&", pairs)
            Dim b = Browser
            Dim action = New Uri(b.Url, If(GetAttribute("action"), ""))
            If If(GetAttribute("method"), "").ToLower() = "post" Then
                ' The form's enctype is never read; a browser would send multipart/form-data when
                ' the form asks for it.
                b.StartLoad(action, "POST", Encoding.UTF8.GetBytes(query))
            Else
                b.StartLoad(New UriBuilder(action) With {.Query = query}.Uri, "GET", Nothing)
            End If
        End Sub
    End Class
End Namespace
