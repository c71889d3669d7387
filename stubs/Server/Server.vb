' Stand-in for the program's own update and search server at http://localhost/, which is not to be had here.
' Serves the files of the folder named as its first argument, and the search page /SteamIDFinder that looks
' a Steam profile link up in users.txt beside this file (a stand-in for Steam's user directory: made-up users).
Module Server
    Sub Main(args As String())
        Dim users = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "users.txt"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:80/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim name = Uri.UnescapeDataString(context.Request.Url.AbsolutePath).Trim("/"c)
            Dim file = Path.Combine(args(0), name)
            Dim body As Byte()
            If name = "SteamIDFinder" Then
                context.Response.ContentType = "text/html; charset=utf-8"
                body = Encoding.UTF8.GetBytes(SearchPage(context.Request.QueryString("link"), users))
            ElseIf IO.File.Exists(file) Then
                body = IO.File.ReadAllBytes(file)
            Else
                context.Response.StatusCode = 404
                body = {}
            End If
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    Function SearchPage(link As String, users As String()) As String
        Dim page = "<html><body><form action=""/SteamIDFinder""><textarea id=""searchBar"" name=""link""></textarea>" &
                   "<button id=""searchButton"">Ara</button></form>"
        If link IsNot Nothing Then
            page &= "Aranan: " & WebUtility.HtmlEncode(link)
            Dim key = link.Replace("https://", "").Replace("http://", "").TrimEnd("/"c)
            Dim user = Array.Find(users, Function(u) key = "steamcommunity.com/profiles/" & u.Split(";"c)(0) OrElse
                                                     key = "steamcommunity.com/id/" & u.Split(";"c)(1))
            If user Is Nothing Then
                page &= "<p>Böyle bir kullanıcı bulunmamaktadır.</p>"
            Else
                Dim fields = user.Split(";"c)
                Dim id64 = CLng(fields(0))
                page &= Field("Kullanıcı Adı", "UserName", fields(2)) &
                        Field("SteamID", "SteamID32", "STEAM_0:" & id64 Mod 2 & ":" & (id64 - 76561197960265728L) \ 2) &
                        Field("SteamID64", "SteamID64", fields(0)) &
                        Field("Profil", "Profil", "https://steamcommunity.com/profiles/" & fields(0))
            End If
        End If
        Return page & "</body></html>"
    End Function

    Function Field(label As String, id As String, value As String) As String
        Return "<p>" & label & ": <input id=""" & id & """ value=""" & WebUtility.HtmlEncode(value) & """></p>"
    End Function
End Module
