' Stands in for the comic site, which these machines cannot reach: a small HTTP server that
' answers GET /comikaze/comics/<date>.gif with the bytes of <date>.gif in the folder given on its
' command line, and 404 where the folder holds no such file. The program reaches it through the
' proxy setting, http_proxy=http://127.0.0.1:<port>, with the site's URL left as it is.
' Usage: mono ComicSite.exe <folder> [port, 8642 by default]
Imports System.Net

Public Module ComicSite

    Public Sub Main(ByVal args() As String)
        Dim port As String = If(args.Length > 1, args(1), "8642")
        Dim listener As New HttpListener
        ' A proxied request names the site's host, so the prefix takes any host.
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("Serving " & args(0) & " on port " & port)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim name As String = IO.Path.GetFileName(context.Request.Url.AbsolutePath)
            Dim file As String = IO.Path.Combine(args(0), name)
            If context.Request.Url.AbsolutePath = "/comikaze/comics/" & name AndAlso name.EndsWith(".gif") AndAlso IO.File.Exists(file) Then
                Dim bytes() As Byte = IO.File.ReadAllBytes(file)
                context.Response.ContentType = "image/gif"
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub
End Module
