' Starts the comic site's stand-in from stubs/ on a folder of GIFs that the tests make, and points
' the program's WebClient at it through the proxy setting.
Public Class StubSite
    Implements IDisposable

    Private ReadOnly served As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly site As Process

    Public Sub New()
        IO.Directory.CreateDirectory(served)
        site = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ComicSite.exe") & """ """ & served & """ 8643") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' The stand-in says so once it listens.
        site.StandardOutput.ReadLine()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:8643")
    End Sub

    ' Puts a strip for the day in the folder that the stand-in serves.
    Public Sub Serve(ByVal day As Date)
        Using strip As New Bitmap(40, 20)
            strip.Save(IO.Path.Combine(served, Format(day, "yyyy-MM-dd") & ".gif"), Imaging.ImageFormat.Gif)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        site.Kill()
    End Sub
End Class
