Imports System.Net
Imports System.IO
Partial Public Class Program
    ''' <summary>
    ''' Loads the local search page into WebBrowser1 first, because KullanıcıAra and the timers
    ''' later read and drive that page's DOM. The version check runs last and may close the form.
    ''' </summary>
    Private Sub Program_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate("http://localhost/SteamIDFinder")
        SteamLinkiText.Select()
        VersionKontrol()
    End Sub
    ''' <summary>
    ''' Runs a blocking GET and reads the whole response body as text, returning it through the
    ''' function name. A failed request throws WebException, which VersionKontrol catches.
    ''' </summary>
    Private Function GetSrc(url As String) As Object
        Dim Request As HttpWebRequest = WebRequest.Create(url)
        Dim Resp As HttpWebResponse = Request.GetResponse()
        Dim ReadStream As New StreamReader(Resp.GetResponseStream())
        Dim SourceCode As String = ReadStream.ReadToEnd
        ReadStream.Close()
        Resp.Close()
        GetSrc = SourceCode
    End Function

    Private Sub Terminate()
        ' cmd waits about five seconds through choice's default-answer timeout, then deletes the
        ' running executable. The delay lets this process exit first so the file is no longer
        ' locked.
        Dim StartInfo As New System.Diagnostics.ProcessStartInfo With {
                .Arguments = "/C choice /C Y /N /D Y /T 5 & Del """ & Application.ExecutablePath & """",
                .WindowStyle = ProcessWindowStyle.Hidden,
                .CreateNoWindow = True,
                .FileName = "cmd.exe"
            }
        Diagnostics.Process.Start(StartInfo)
    End Sub

    ''' <summary>
    ''' Reads surum.txt from a folder named after the form's caption. If the text does not contain
    ''' the current ProductVersion, it downloads the new exe into the current directory, starts it
    ''' and removes this one.
    ''' </summary>
    Private Sub VersionKontrol()
        Dim Surum As String
        Try
            Surum = GetSrc("http://localhost//Guncellemeler/" & My.Forms.Program.Text & "/surum.txt")
        Catch ex As WebException
            ' A network failure skips the update check without a message, so the program still
            ' runs offline.
            Exit Sub
        End Try
        If Surum.Contains(Application.ProductVersion) Then
        Else
            MsgBox("Programın yeni sürümü çıktı, indiriliyor, lütfen bekleyin...", MsgBoxStyle.Information, "Eski Sürüm")
            Try
                ' The saved name joins the caption, a space and Surum, so caption "X" and Surum
                ' "1.2" give "X 1.2.exe" in CurDir(). Surum keeps any trailing newline from the
                ' text file.
                My.Computer.Network.DownloadFile("http://localhost//Guncellemeler/" & My.Forms.Program.Text & "/" & My.Forms.Program.Text & ".exe", CurDir() + "/" + My.Forms.Program.Text + " " + Surum + ".exe")
                MsgBox("Yüklendi, açılıyor...", MsgBoxStyle.Information)
                Diagnostics.Process.Start(CurDir() + "/" + My.Forms.Program.Text + " " + Surum + ".exe")
                ' Close runs before Terminate, so the deleting shell starts while the form shuts
                ' down. The five-second wait in Terminate covers the rest of the exit.
                Me.Close()
                Terminate()
            Catch ex As Exception
                ' Any failure to download or start the new file ends the whole application through
                ' End.
                MsgBox("Güncelleme dosyası bulunamadı.", MsgBoxStyle.Information)
                End
            End Try
        End If
    End Sub

    Private Sub SteamIDButton_Click(sender As Object, e As EventArgs) Handles SteamIDButton.Click
        ' Clears earlier results only when a previous search filled SteamIDLabel.
        If SteamIDLabel.Text = "" Then
        Else
            SteamAdıLabel.Text = ""
            SteamIDLabel.Text = ""
            SteamID64Label.Text = ""
            ProfilLinkiLabel.Text = ""
        End If
        ' InStr returns 0 when the text has no space, so only non-empty input without spaces
        ' reaches the search.
        If InStr(1, SteamLinkiText.Text, " ", CompareMethod.Text) = 0 Then
            If SteamLinkiText.Text = "" Then
                BilgiLabel.BackColor = Color.Red
                BilgiLabel.Text = "Steam Linki kısmı boş bırakılamaz!"
                SteamLinkiText.Focus()
            Else
                KullanıcıAra()
            End If
        Else
            BilgiLabel.BackColor = Color.Red
            BilgiLabel.Text = "Steam Linki kısmında boşluk kullanılmaz!"
            SteamLinkiText.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the page's searchBar and clicks searchButton, then hands off to two timers. Timer1
    ''' polls for the SteamID32 field, and SteamLinkiTimerYanlışDoğrulama watches the page text for
    ''' a result or an error. The form stays disabled until one of them finishes.
    ''' </summary>
    Private Sub KullanıcıAra()
        On Error GoTo Hata
        Dim PageText As Object

        Enabled = False
        PageText = WebBrowser1.Document.Body.InnerText
        ' The value just read is compared with itself, so the branch is taken whenever the body
        ' can be read. A missing document or element raises an error and jumps to Hata.
        If PageText = WebBrowser1.Document.Body.InnerText Then
            WebBrowser1.Document.GetElementById("searchBar").InnerText = SteamLinkiText.Text
            WebBrowser1.Document.GetElementById("searchButton").InvokeMember("Click")
            Timer1.Enabled = True
            BilgiLabel.BackColor = Color.Transparent
            BilgiLabel.Text = "Kullanıcın bilgileri aranıyor lütfen bekleyin!"
            SteamLinkiTimerYanlışDoğrulama.Enabled = True
        End If
        Exit Sub
Hata:
        Enabled = True
        BilgiLabel.BackColor = Color.Red
        BilgiLabel.Text = "Arama sayfası yüklenemedi, lütfen tekrar deneyin!"

    End Sub

    ''' <summary>
    ''' Retries on every tick until the SteamID32 element exists, then copies its value into
    ''' SteamIDTextEski and stops polling.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        On Error GoTo Hata
        SteamIDTextEski.Text = WebBrowser1.Document.GetElementById("SteamID32").GetAttribute("value")
        Timer1.Enabled = False
        Exit Sub
Hata:
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Started only after the page text shows the "Aranan:" header. It re-enables the form and
    ''' copies the result fields from the page.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        BilgiLabel.BackColor = Color.Green
        BilgiLabel.Text = "Aradığınız kullanıcının bilgileri bulunmuştur"
        Enabled = True
        SteamArkadaşEkleButton.Enabled = True
        SteamIDTextYeni.Text = SteamIDTextEski.Text
        SteamAdıLabel.Text = WebBrowser1.Document.GetElementById("UserName").GetAttribute("value")
        SteamID64Label.Text = WebBrowser1.Document.GetElementById("SteamID64").GetAttribute("value")
        ProfilLinkiLabel.Text = WebBrowser1.Document.GetElementById("Profil").GetAttribute("value")
        Timer2.Enabled = False
        If YeniSteamID.Checked = True Then
            ' Mid from position 8 drops the first seven characters and keeps the rest, so
            ' "STEAM_0:1:123" becomes "STEAM_1:1:123". The checked radio button picks the prefix.
            SteamIDLabel.Text = "STEAM_1" + Mid(SteamIDTextEski.Text, 8, Len(SteamIDTextEski.Text))
        End If
        If EskiSteamID.Checked = True Then
            SteamIDLabel.Text = "STEAM_0" + Mid(SteamIDTextEski.Text, 8, Len(SteamIDTextEski.Text))
        End If

    End Sub

    ''' <summary>
    ''' Copies the page's body text into SteamLinkiTextYanlış on each tick. The error handler falls
    ''' straight to End Sub, so a read during navigation leaves the old copy in place.
    ''' </summary>
    Private Sub SteamLinkiTimerYanlış_Tick(sender As Object, e As EventArgs) Handles SteamLinkiTimerYanlış.Tick

        On Error GoTo Hata
        SteamLinkiTextYanlış.Text = WebBrowser1.Document.Body.InnerText
Hata:
    End Sub

    ''' <summary>
    ''' Each check runs only when the copied text matches the live body text.
    ''' </summary>
    Private Sub SteamLinkiTimerYanlışDoğrulama_Tick(sender As Object, e As EventArgs) Handles SteamLinkiTimerYanlışDoğrulama.Tick
        Dim SearchText As Object
        Dim search As Object
        If SteamLinkiTextYanlış.Text = WebBrowser1.Document.Body.InnerText Then
            SearchText = "Böyle bir kullanıcı bulunmamaktadır."
            ' InStr starts at position 1 when the selection end is 0 or at the end of the text;
            ' otherwise it starts from the selection end. For example, a selection ending at 0
            ' gives start 1.
            search = InStr(IIf(SteamLinkiTextYanlış.SelectionStart + SteamLinkiTextYanlış.SelectionLength = 0 Or SteamLinkiTextYanlış.SelectionStart + SteamLinkiTextYanlış.SelectionLength = Len(SteamLinkiTextYanlış.Text), 1, SteamLinkiTextYanlış.SelectionStart + SteamLinkiTextYanlış.SelectionLength), SteamLinkiTextYanlış.Text, SearchText, CompareMethod.Text)
            If search = 0 Then
            Else
                ' InStr is 1-based while SelectionStart is 0-based, hence the minus one. Moving
                ' the caret also shifts where the next search begins.
                SteamLinkiTextYanlış.SelectionStart = search - 1
                BilgiLabel.BackColor = Color.Red
                BilgiLabel.Text = "Aradığınız Steam linki geçerli değildir!"
                ' Reloads the page and resets the hidden fields to "SteamIDText" so a new search
                ' starts clean.
                WebBrowser1.Navigate("http://localhost/SteamIDFinder")
                SteamIDTextEski.Text = "SteamIDText"
                SteamIDTextYeni.Text = "SteamIDText"
                Enabled = True
                SteamArkadaşEkleButton.Enabled = False
                SteamLinkiTimerYanlışDoğrulama.Enabled = False
            End If
        End If
        If SteamLinkiTextYanlış.Text = WebBrowser1.Document.Body.InnerText Then
            ' Success means the page echoes the searched link directly before "Kullanıcı Adı:",
            ' with nothing between them.
            SearchText = "Aranan: " + SteamLinkiText.Text + "Kullanıcı Adı:"
            search = InStr(IIf(SteamLinkiTextYanlış.SelectionStart + SteamLinkiTextYanlış.SelectionLength = 0 Or SteamLinkiTextYanlış.SelectionStart + SteamLinkiTextYanlış.SelectionLength = Len(SteamLinkiTextYanlış.Text), 1, SteamLinkiTextYanlış.SelectionStart + SteamLinkiTextYanlış.SelectionLength), SteamLinkiTextYanlış.Text, SearchText, CompareMethod.Text)
            If search = 0 Then
            Else
                Timer2.Enabled = True
                SteamLinkiTimerYanlışDoğrulama.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pastes the clipboard text into the link box. An empty clipboard clears the status message
    ''' instead of reporting a paste.
    ''' </summary>
    Private Sub Yapıştır_Click(sender As Object, e As EventArgs) Handles Yapıştır.Click

        SteamLinkiText.Text = Clipboard.GetText
        SteamLinkiText.Focus()
        If SteamLinkiText.Text = "" Then
            BilgiLabel.BackColor = Color.Transparent
            BilgiLabel.Text = ""
        Else
            BilgiLabel.BackColor = Color.Green
            BilgiLabel.Text = "Steam Linki yapıştırılmıştır"
        End If

    End Sub

    Private Sub SteamArkadaşEkleButton_Click(sender As Object, e As EventArgs) Handles SteamArkadaşEkleButton.Click

        ' Passes a friends/add URI built from the 64-bit ID to WebBrowser2, leaving its protocol
        ' handler to act.
        WebBrowser2.Navigate("steam://friends/add/" + SteamID64Label.Text)
        BilgiLabel.BackColor = Color.Green
        BilgiLabel.Text = "Steaminizden arkadaşlık isteği gönderilmiştir"

    End Sub

    ''' <summary>
    ''' Each label click copies the label's text to the clipboard only when it is not empty, since
    ''' Clipboard.SetText rejects an empty string.
    ''' </summary>
    Private Sub SteamAdıLabel_Click(sender As Object, e As EventArgs) Handles SteamAdıLabel.Click

        If SteamAdıLabel.Text = "" Then
        Else
            Clipboard.SetText(SteamAdıLabel.Text)
            BilgiLabel.BackColor = Color.Orange
            BilgiLabel.Text = "Steam Adı kopyalanmıştır"
        End If

    End Sub

    Private Sub SteamIDLabel_Click(sender As Object, e As EventArgs) Handles SteamIDLabel.Click

        If SteamIDLabel.Text = "" Then
        Else
            Clipboard.SetText(SteamIDLabel.Text)
            BilgiLabel.BackColor = Color.Orange
            BilgiLabel.Text = "SteamID kopyalanmıştır"
        End If

    End Sub

    Private Sub SteamID64Label_Click(sender As Object, e As EventArgs) Handles SteamID64Label.Click

        If SteamID64Label.Text = "" Then
        Else
            Clipboard.SetText(SteamID64Label.Text)
            BilgiLabel.BackColor = Color.Orange
            BilgiLabel.Text = "SteamID64 kopyalanmıştır"
        End If

    End Sub

    Private Sub ProfilLinkiLabel_Click(sender As Object, e As EventArgs) Handles ProfilLinkiLabel.Click

        If ProfilLinkiLabel.Text = "" Then
        Else
            Clipboard.SetText(ProfilLinkiLabel.Text)
            BilgiLabel.BackColor = Color.Orange
            BilgiLabel.Text = "Profil Linki kopyalanmıştır"
        End If

    End Sub
End Class
