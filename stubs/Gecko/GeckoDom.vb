' Stand-in for Geckofx (the embedded Firefox browser control), not the real engine:
' the Gecko document, node, element and collection classes, over an HtmlAgilityPack DOM.
Imports System.Collections
Imports System.Net
Imports HtmlAgilityPack

Namespace Gecko
    Public Class GeckoNode
        Friend ReadOnly Node As HtmlNode

        Friend Sub New(node As HtmlNode)
            Me.Node = node
        End Sub

        ''' <summary>The HtmlAgilityPack node, for the Gecko.DOM wrapper constructors.</summary>
        Public ReadOnly Property DomObject As Object
            Get
                Return Node
            End Get
        End Property

        Public Property TextContent As String
            Get
                Return HtmlEntity.DeEntitize(Node.InnerText)
            End Get
            Set(value As String)
                Node.RemoveAllChildren()
                Node.AppendChild(Node.OwnerDocument.CreateTextNode(WebUtility.HtmlEncode(value)))
            End Set
        End Property

        Friend ReadOnly Property Browser As GeckoWebBrowser
            Get
                Dim b As GeckoWebBrowser = Nothing
                GeckoWebBrowser.Owners.TryGetValue(Node.OwnerDocument, b)
                Return b
            End Get
        End Property

        Friend Shared Function Attr(n As HtmlNode, name As String) As String
            Dim a = n.Attributes(name)
            Return If(a Is Nothing, Nothing, HtmlEntity.DeEntitize(a.Value))
        End Function

        ' The element class that fits the tag, as the real engine hands out.
        Friend Shared Function Wrap(n As HtmlNode) As GeckoHtmlElement
            ' Only these four tags get their own class in this stub. All others, input included,
            ' come back as a plain GeckoHtmlElement, unlike Geckofx, which has classes for many
            ' more tags.
            Select Case n.Name
                Case "form" : Return New DOM.GeckoFormElement(n)
                Case "select" : Return New DOM.GeckoSelectElement(n)
                Case "button" : Return New DOM.GeckoButtonElement(n)
                Case "img" : Return New DOM.GeckoImageElement(n)
                Case Else : Return New GeckoHtmlElement(n)
            End Select
        End Function

        Friend Function AllElements() As IEnumerable(Of HtmlNode)
            Return Node.Descendants().Where(Function(n) n.NodeType = HtmlNodeType.Element)
        End Function
    End Class

    Public Class GeckoElement
        Inherits GeckoNode

        Friend Sub New(node As HtmlNode)
            MyBase.New(node)
        End Sub

        Public Function GetAttribute(name As String) As String
            Return Attr(Node, name)
        End Function

        Public Sub SetAttribute(name As String, value As String)
            Node.SetAttributeValue(name, WebUtility.HtmlEncode(value))
        End Sub

        Public Sub RemoveAttribute(name As String)
            Node.Attributes.Remove(name)
        End Sub
    End Class

    Public Class GeckoHtmlElement
        Inherits GeckoElement

        Friend Sub New(node As HtmlNode)
            MyBase.New(node)
        End Sub

        ''' <summary>
        ''' The click goes to the nearest link, submit button or check box at or above the element:
        ''' a link loads its href, a submit button submits its form, a check box toggles.
        ''' </summary>
        Public Sub Click()
            Dim b = Browser
            If b Is Nothing Then Return
            ' No page script runs here, and DomClick handlers cannot cancel what follows, unlike a
            ' click in the real engine.
            b.RaiseDomClick(Node)
            Dim n = Node
            Do While n IsNot Nothing
                Dim type = If(Attr(n, "type"), If(n.Name = "button", "submit", "")).ToLower()
                If n.Name = "a" AndAlso Attr(n, "href") IsNot Nothing Then
                    b.FollowLink(Attr(n, "href"))
                    Return
                ElseIf n.Name = "input" AndAlso type = "checkbox" Then
                    ' This toggles the checked attribute itself, where a browser changes only the
                    ' box's current state and leaves the attribute alone.
                    If Attr(n, "checked") Is Nothing Then n.SetAttributeValue("checked", "checked") Else n.Attributes.Remove("checked")
                    Return
                ElseIf n.Name = "input" AndAlso type = "radio" Then
                    ' Every input with the same name anywhere in the document is unchecked, where
                    ' a browser's radio group stays within one form.
                    For Each r In n.OwnerDocument.DocumentNode.Descendants("input").Where(Function(x) Attr(x, "name") = Attr(n, "name"))
                        r.Attributes.Remove("checked")
                    Next
                    n.SetAttributeValue("checked", "checked")
                    Return
                ElseIf (n.Name = "input" OrElse n.Name = "button") AndAlso (type = "submit" OrElse type = "image") Then
                    Dim form = n.Ancestors("form").FirstOrDefault()
                    If form IsNot Nothing Then Call New DOM.GeckoFormElement(form).Send(n)
                    Return
                End If
                n = n.ParentNode
            Loop
        End Sub

        ''' <summary>The stand-in has no keyboard focus inside the page; nothing to do.</summary>
        Public Sub Focus()
        End Sub
    End Class

    Public Class GeckoDomDocument
        Inherits GeckoNode

        Friend Sub New(node As HtmlNode)
            MyBase.New(node)
        End Sub

        Public ReadOnly Property Title As String
            Get
                Dim t = AllElements().FirstOrDefault(Function(n) n.Name = "title")
                ' This trims only the ends, where the DOM's document.title also collapses inner
                ' runs of whitespace.
                Return If(t Is Nothing, "", HtmlEntity.DeEntitize(t.InnerText).Trim())
            End Get
        End Property

        Public Function GetElementById(id As String) As GeckoElement
            Return GetHtmlElementById(id)
        End Function

        Public Function GetHtmlElementById(id As String) As GeckoHtmlElement
            Dim n = AllElements().FirstOrDefault(Function(x) Attr(x, "id") = id)
            Return If(n Is Nothing, Nothing, Wrap(n))
        End Function

        Public Function GetElementsByTagName(tagName As String) As GeckoElementCollection
            Return New GeckoElementCollection(AllElements().Where(Function(n) n.Name = tagName.ToLower()))
        End Function

        Public Function GetElementsByClassName(classNames As String) As GeckoNodeCollection
            Dim wanted = classNames.Split({" "c, ControlChars.Tab, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            ' A blank class string matches every element here, where the DOM returns an empty
            ' list.
            Return New GeckoNodeCollection(AllElements().Where(Function(n) wanted.All(Function(c) If(Attr(n, "class"), "").Split({" "c, ControlChars.Tab, ControlChars.Lf}).Contains(c))))
        End Function
    End Class

    Public Class GeckoDocument
        Inherits GeckoDomDocument

        Friend Sub New(node As HtmlNode)
            MyBase.New(node)
        End Sub

        Public Function GetElementsByName(name As String) As GeckoElementCollection
            Return New GeckoElementCollection(AllElements().Where(Function(n) Attr(n, "name") = name))
        End Function

        Public ReadOnly Property Forms As GeckoElementCollection
            Get
                Return GetElementsByTagName("form")
            End Get
        End Property

        Public ReadOnly Property Body As GeckoHtmlElement
            Get
                Return Wrap(If(AllElements().FirstOrDefault(Function(n) n.Name = "body"), Node))
            End Get
        End Property
    End Class

    Public Class GeckoElementCollection
        Implements IEnumerable(Of GeckoHtmlElement)
        Private ReadOnly items As List(Of GeckoHtmlElement)

        Friend Sub New(nodes As IEnumerable(Of HtmlNode))
            items = nodes.Select(AddressOf GeckoNode.Wrap).ToList()
        End Sub

        Default Public ReadOnly Property Item(index As UInteger) As GeckoHtmlElement
            Get
                Return items(CInt(index))
            End Get
        End Property

        Public ReadOnly Property Length As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of GeckoHtmlElement) Implements IEnumerable(Of GeckoHtmlElement).GetEnumerator
            Return items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    Public Class GeckoNodeCollection
        Implements IEnumerable(Of GeckoNode)
        Private ReadOnly items As List(Of GeckoNode)

        Friend Sub New(nodes As IEnumerable(Of HtmlNode))
            items = nodes.Select(Function(n) CType(GeckoNode.Wrap(n), GeckoNode)).ToList()
        End Sub

        Default Public ReadOnly Property Item(index As UInteger) As GeckoNode
            Get
                Return items(CInt(index))
            End Get
        End Property

        Public ReadOnly Property Length As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of GeckoNode) Implements IEnumerable(Of GeckoNode).GetEnumerator
            Return items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class
End Namespace
