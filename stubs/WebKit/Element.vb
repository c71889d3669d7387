' Part of the stand-in for the browser engine (see WebBrowser.vb): what the IDocument and IElement members
' of a page or one of its elements, as parsed by HtmlAgilityPack, do (see StandIn.vb).
Namespace Mono.WebKit
    Public Class Element
        Private ReadOnly engine As Engine
        Friend ReadOnly Node As HtmlNode

        Public Sub New(engine As Engine, node As HtmlNode)
            Me.engine = engine
            Me.Node = node
        End Sub

        Friend Function Wrap(node As HtmlNode) As IElement
            Return If(node Is Nothing, Nothing, New StandIn(GetType(IElement), New Element(engine, node)).GetTransparentProxy())
        End Function

        Public ReadOnly Property Body As IElement
            Get
                Return Wrap(Node.Descendants("body").FirstOrDefault())
            End Get
        End Property

        Public Function GetElementById(id As String) As IElement
            Return Wrap(Node.OwnerDocument.GetElementbyId(id))
        End Function

        Public Function GetAttribute(name As String) As String
            Return HtmlEntity.DeEntitize(Node.GetAttributeValue(name, ""))
        End Function

        ' The text with its white space folded to single spaces; set, the text, which is a textarea's value.
        Public Property InnerText As String
            Get
                Return Text.RegularExpressions.Regex.Replace(HtmlEntity.DeEntitize(Node.InnerText), "\s+", " ").Trim()
            End Get
            Set(value As String)
                Node.RemoveAllChildren()
                Node.AppendChild(Node.OwnerDocument.CreateTextNode(HtmlEntity.Entitize(value)))
            End Set
        End Property

        ' Mono's HtmlElement.InvokeMember("Click") asks the element for its owner, then has the owner
        ' InvokeScript("eval ('Click()');"): the element asked last is the one clicked.
        Public ReadOnly Property Owner As IDocument
            Get
                engine.Clicked = Me
                Return engine.Document
            End Get
        End Property

        Public Function InvokeScript(script As String) As String
            If script = "eval ('Click()');" Then engine.Click()
            Return ""
        End Function
    End Class
End Namespace
