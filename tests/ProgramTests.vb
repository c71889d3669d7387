<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The form Program, shown as the program shows it, against the server stand-in and the browser-engine stand-in.
Public Class ProgramTests
    Implements IClassFixture(Of Server), IDisposable

    Private ReadOnly form As Program = My.Forms.Program

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Application.DoEvents()
    End Sub

    ' Pumps messages, so that the form's timers run, until the condition holds or five seconds pass.
    Private Sub WaitFor(condition As Func(Of Boolean))
        Dim ends = Date.Now.AddSeconds(5)
        While Not condition() AndAlso Date.Now < ends
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    Private Sub Search(link As String)
        form.SteamLinkiText.Text = link
        form.SteamIDButton.PerformClick()
        WaitFor(Function() form.Enabled AndAlso form.BilgiLabel.Text <> "Kullanıcın bilgileri aranıyor lütfen bekleyin!")
    End Sub

    <Fact>
    Public Sub StartsWithoutUpdate()
        Assert.Equal("Steam ID Finder", form.Text)
        Assert.True(form.Visible)
        Assert.True(form.SteamLinkiText.Focused)
    End Sub

    <Fact>
    Public Sub FindsUserInNewForm()
        Search("https://steamcommunity.com/id/ornekoyuncu/")
        Console.WriteLine(form.BilgiLabel.Text & "|" & form.SteamLinkiTextYanlış.Text & "|" & form.SteamLinkiTextYanlış.SelectionStart)
        Assert.Equal("Aradığınız kullanıcının bilgileri bulunmuştur", form.BilgiLabel.Text)
        Assert.Equal("Örnek Oyuncu", form.SteamAdıLabel.Text)
        Assert.Equal("STEAM_1:1:19867136", form.SteamIDLabel.Text)
    End Sub
End Class
