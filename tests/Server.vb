' Starts the server stand-in (stubs/Server) on port 80 with a folder of its files, and stops it.
Public Class Server
    Implements IDisposable

    Public Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    Private ReadOnly process As Process

    Public Sub New()
        Me.New(Path.Combine(Folder, "../../../../stubs/Server/www"))
    End Sub

    Friend Sub New(files As String)
        process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, "Server.exe") & """ """ & files & """") With {.UseShellExecute = False})
        Threading.Thread.Sleep(1500)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        process.Kill()
        process.WaitForExit()
    End Sub
End Class
