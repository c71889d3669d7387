<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The form Program, shown as the program shows it, against the server stand-in and the browser-engine stand-in.
Public Class ProgramTests
    Implements IClassFixture(Of Server), IDisposable

    ''' <summary>
    ''' xUnit builds a new ProgramTests for each test, and Dispose closes the form, which disposes
    ''' it, so each test gets a fresh default instance from My.Forms.
    ''' </summary>
    Private ReadOnly form As Program = My.Forms.Program

    Public Sub New()
        ' DoEvents lets the form's load and show handlers run before the test reads the form.
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Application.DoEvents()
    End Sub

    ' Pumps messages, so that the form's timers run, until the condition holds or five seconds pass.
    Private Sub WaitFor(condition As Func(Of Boolean))
        ' WaitFor returns quietly at the deadline; the test's following asserts then fail instead
        ' of hanging.
        Dim ends = Date.Now.AddSeconds(5)
        While Not condition() AndAlso Date.Now < ends
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    Private Sub Search(link As String)
        form.SteamLinkiText.Text = link
        form.SteamIDButton.PerformClick()
        ' The wait ends only once the form is enabled again and the waiting message has been
        ' replaced by a result.
        WaitFor(Function() form.Enabled AndAlso form.BilgiLabel.Text <> "Kullanıcın bilgileri aranıyor lütfen bekleyin!")
    End Sub

    <Fact>
    Public Sub StartsWithoutUpdate()
        Assert.Equal("Steam ID Finder", form.Text)
        Assert.True(form.Visible)
        Assert.True(form.SteamLinkiText.Focused)
    End Sub

    <Theory>
    <InlineData(True, "STEAM_1:1:19867136")>
    <InlineData(False, "STEAM_0:1:19867136")>
    Public Sub FindsUser(newForm As Boolean, steamID As String)
        ' Both boxes are set so that neither keeps its earlier state.
        form.YeniSteamID.Checked = newForm
        form.EskiSteamID.Checked = Not newForm
        Search("https://steamcommunity.com/id/ornekoyuncu/")
        Assert.Equal("Aradığınız kullanıcının bilgileri bulunmuştur", form.BilgiLabel.Text)
        Assert.Equal("Örnek Oyuncu", form.SteamAdıLabel.Text)
        ' From 76561198000000001: 76561198000000001 − 76561197960265728 = 39734273, which is odd,
        ' so the middle digit is 1, and 39734273 \ 2 = 19867136.
        Assert.Equal(steamID, form.SteamIDLabel.Text)
        Assert.Equal("76561198000000001", form.SteamID64Label.Text)
        Assert.Equal("https://steamcommunity.com/profiles/76561198000000001", form.ProfilLinkiLabel.Text)
        Assert.True(form.SteamArkadaşEkleButton.Enabled)
    End Sub

    <Fact>
    Public Sub RefusesUnknownLinkThenFindsKnownOne()
        ' The server answers an unknown link with a page that has no result fields.
        Search("steamcommunity.com/id/kimseyok")
        Assert.Equal("Aradığınız Steam linki geçerli değildir!", form.BilgiLabel.Text)
        Assert.Equal(Color.Red, form.BilgiLabel.BackColor)
        Assert.False(form.SteamArkadaşEkleButton.Enabled)
        ' A second search on the same form must succeed after a refused one; 76561197960265731 −
        ' 76561197960265728 = 3 gives 3 Mod 2 = 1 and 3 \ 2 = 1.
        Search("steamcommunity.com/profiles/76561197960265731")
        Assert.Equal("Ahmet Yılmaz", form.SteamAdıLabel.Text)
        Assert.Equal("STEAM_1:1:1", form.SteamIDLabel.Text)
    End Sub

    <Theory>
    <InlineData("", "Steam Linki kısmı boş bırakılamaz!")>
    <InlineData("steamcommunity.com/id/a b", "Steam Linki kısmında boşluk kullanılmaz!")>
    Public Sub ChecksLinkBeforeSearching(link As String, message As String)
        form.SteamLinkiText.Text = link
        ' There is no WaitFor here: the message is expected as soon as the click returns, and the
        ' form is expected to stay enabled.
        form.SteamIDButton.PerformClick()
        Assert.Equal(message, form.BilgiLabel.Text)
        Assert.True(form.Enabled)
    End Sub

    <Theory>
    <InlineData("steamcommunity.com/id/ahmet", "Steam Linki yapıştırılmıştır")>
    <InlineData("", "")>
    Public Sub PastesLink(clipboardText As String, message As String)
        ' Clearing the clipboard tests that pasting nothing leaves the text box and message empty.
        If clipboardText = "" Then Clipboard.Clear() Else Clipboard.SetText(clipboardText)
        form.Yapıştır.PerformClick()
        Assert.Equal(clipboardText, form.SteamLinkiText.Text)
        Assert.Equal(message, form.BilgiLabel.Text)
    End Sub

    <Fact>
    Public Sub CopiesFoundValueAndNotEmptyOne()
        ' Labels have no PerformClick, so the protected OnClick is called through reflection.
        Dim click = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Clipboard.SetText("önceki")
        ' Before any search the label is empty, so the clipboard must keep its earlier text.
        click.Invoke(form.SteamID64Label, {EventArgs.Empty})
        Assert.Equal("önceki", Clipboard.GetText())
        Assert.Equal("", form.BilgiLabel.Text)
        Search("https://steamcommunity.com/profiles/76561198000000002")
        click.Invoke(form.SteamID64Label, {EventArgs.Empty})
        Assert.Equal("76561198000000002", Clipboard.GetText())
        Assert.Equal("SteamID64 kopyalanmıştır", form.BilgiLabel.Text)
    End Sub

    <Fact>
    Public Sub SendsFriendRequestThroughSteam()
        Dim log = Path.Combine(Server.Folder, "../../../../stubs/bin/steam.log")
        ' The log is deleted first, so a log from an earlier run can't make the test pass.
        File.Delete(log)
        Search("https://steamcommunity.com/id/denemekullanici")
        form.SteamArkadaşEkleButton.PerformClick()
        Assert.Equal("Steaminizden arkadaşlık isteği gönderilmiştir", form.BilgiLabel.Text)
        WaitFor(Function() File.Exists(log))
        Assert.Equal({"steam://friends/add/76561198000000002"}, File.ReadAllLines(log))
    End Sub
End Class

' The form Program while no server answers: it starts without the version check, and a search reports that it failed.
Public Class ProgramWithoutServerTests
    <Fact>
    Public Sub StartsAndReportsFailedSearch()
        Dim form = My.Forms.Program
        ' No Server fixture runs here, so Engine.Go catches the WebException and loads its own
        ' error page instead.
        form.Show()
        Assert.True(form.Visible)
        form.SteamLinkiText.Text = "steamcommunity.com/id/ahmet"
        form.SteamIDButton.PerformClick()
        Assert.True(form.Enabled)
        ' Engine.Go loads the page before returning, so the failure can be checked right after the
        ' click without waiting.
        Assert.Equal("Arama sayfası yüklenemedi, lütfen tekrar deneyin!", form.BilgiLabel.Text)
        form.Close()
    End Sub
End Class
