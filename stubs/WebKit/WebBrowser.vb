' Stand-in for the browser engine (a renderer, not rebuilt here) that Mono's WebBrowser control takes when
' MONO_BROWSER_ENGINE=webkit: Mono creates Mono.WebKit.WebBrowser from the assembly mono-webkit and uses it as
' its IWebBrowser. It only fetches http pages, parses them with HtmlAgilityPack and submits forms by GET, as
' far as Mono's Windows Forms calls it for this program; it draws nothing and runs no script.
Namespace Mono.WebKit
    <StandIn>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    ' What the WebBrowser's IWebBrowser and INavigation members do (see StandIn.vb).
    Public Class Engine
        Private url As String
        Private page As Element
        Friend Clicked As Element

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler

        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            Return True
        End Function

        Public ReadOnly Property Navigation As INavigation
            Get
                Return New StandIn(GetType(INavigation), Me).GetTransparentProxy()
            End Get
        End Property

        Public ReadOnly Property Document As IDocument
            Get
                Return page?.Wrap(page.Node)
            End Get
        End Property

        ' Loads the page before it returns, so that the program's timers never meet a document that is Nothing.
        Public Sub Go(url As String)
            Dim address As New Uri(url)
            If Not address.Scheme.StartsWith("http") Then
                ' A link of another scheme (steam://...) goes to the program named by the scheme.
                Process.Start(address.Scheme, url)
                Return
            End If
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(url, ""))
            Dim html As New HtmlDocument()
            Try
                Using client As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                    html.LoadHtml(client.DownloadString(address))
                End Using
            Catch ex As Net.WebException
                ' As a browser does, a page that can't be had is shown as an error page of the engine's own.
                html.LoadHtml("<html><body>" & HtmlEntity.Entitize(ex.Message) & "</body></html>")
            End Try
            Me.url = url
            page = New Element(Me, html.DocumentNode)
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
        End Sub

        Public Sub Go(url As String, flags As LoadFlags)
            Go(url)
        End Sub

        Public Sub Reload()
            If url IsNot Nothing Then Go(url)
        End Sub

        Public Sub Reload(reloadOption As ReloadOption)
            Reload()
        End Sub

        ' A button in a form submits the form by GET, with its fields' names and values.
        Friend Sub Click()
            Dim form = Clicked?.Node.Ancestors("form").FirstOrDefault()
            If form Is Nothing Then Return
            Dim fields = From field In form.Descendants() Where field.Attributes.Contains("name")
                         Select field.GetAttributeValue("name", "") & "=" & Uri.EscapeDataString(
                             If(field.Name = "textarea", HtmlEntity.DeEntitize(field.InnerText), field.GetAttributeValue("value", "")))
            Go(New Uri(New Uri(url), form.GetAttributeValue("action", "")).GetLeftPart(UriPartial.Path) & "?" & String.Join("&", fields))
        End Sub
    End Class
End Namespace
