' The self-update: the built program (version 1.0.0) as its own process in a temporary working folder, against
' a server stand-in whose surum.txt names 2.0.0; its message boxes are answered with xdotool.
Public Class UpdateTests
    Implements IDisposable

    Private ReadOnly work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("pkill", "-f " & work)
        Directory.Delete(work, True)
    End Sub

    ' Runs a command for at most 20 seconds; True when it ended then with exit code 0.
    Private Shared Function Run(file As String, arguments As String) As Boolean
        Using command = Process.Start(New ProcessStartInfo(file, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return command.WaitForExit(20000) AndAlso command.ExitCode = 0
        End Using
    End Function

    ' Starts the program and answers its two message boxes, while the server holds the newer build or not.
    Private Sub StartUpdate(newerBuild As Boolean, whileServing As Action)
        Dim updates = Directory.CreateDirectory(Path.Combine(work, "server/Guncellemeler/Steam ID Finder")).FullName
        File.WriteAllText(Path.Combine(updates, "surum.txt"), "2.0.0")
        If newerBuild Then File.Copy(Path.Combine(Server.Folder, "update/SteamIDFinder.exe"), Path.Combine(updates, "Steam ID Finder.exe"))
        For Each file In Directory.GetFiles(Server.Folder)
            IO.File.Copy(file, Path.Combine(work, Path.GetFileName(file)))
        Next
        Using New Server(Path.Combine(work, "server"))
            Dim program = Process.Start(New ProcessStartInfo("mono", "SteamIDFinder.exe") With {.WorkingDirectory = work, .UseShellExecute = False})
            For Each box In {1, 2}
                Assert.True(Run("xdotool", "search --sync --name ^OK$"))
                Assert.True(Run("xdotool", "key Return"))
                Threading.Thread.Sleep(1000)
            Next
            Assert.True(program.WaitForExit(10000))
            whileServing()
        End Using
    End Sub

    <Fact>
    Public Sub DownloadsAndStartsNewerBuildThenDeletesOldOne()
        StartUpdate(True, Sub() Assert.True(Run("xdotool", "search --sync --name ""^Steam ID Finder$""")))
        Assert.True(File.Exists(Path.Combine(work, "Steam ID Finder 2.0.0.exe")))
        Assert.True(Run("pkill", "-f ""Steam ID Finder 2.0.0.exe"""))
        Threading.Thread.Sleep(5000)
        Assert.False(File.Exists(Path.Combine(work, "SteamIDFinder.exe")))
    End Sub

    <Fact>
    Public Sub EndsWhenServerHasNoNewerBuild()
        StartUpdate(False, Sub() Assert.False(Run("pgrep", "-f ""Steam ID Finder 2.0.0.exe""")))
        Threading.Thread.Sleep(5000)
        Assert.True(File.Exists(Path.Combine(work, "SteamIDFinder.exe")))
    End Sub
End Class
