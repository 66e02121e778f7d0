' Stand-in for the VCAD website (http://dispatch.example), which can't be had here.
' It serves the files of the folder beside it (VCAD/news.txt, VCAD/version.txt) over HTTP on
' 127.0.0.1. The program reaches it as its HTTP proxy (http_proxy=http://127.0.0.1:PORT), so a
' request for http://dispatch.example/VCAD/news.txt gets the file VCAD/news.txt.
' Usage: website.exe PORT [FOLDER]
Imports System.IO
Imports System.Net
Imports System.Text

Module Program
    Sub Main(args As String())
        Dim port = args(0)
        Dim root = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("website stand-in: serving " & root & " on 127.0.0.1:" & port)
        Do
            Dim context = listener.GetContext()
            Dim path = IO.Path.Combine(root, context.Request.Url.AbsolutePath.TrimStart("/"c))
            Dim body As Byte()
            If File.Exists(path) Then
                body = File.ReadAllBytes(path)
                context.Response.ContentType = "text/plain; charset=utf-8"
            Else
                context.Response.StatusCode = 404
                body = Encoding.UTF8.GetBytes("Not found")
            End If
            context.Response.KeepAlive = False
            context.Response.ContentLength64 = body.Length
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
