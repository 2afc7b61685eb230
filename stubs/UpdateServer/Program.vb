' Stand-in for the program's update server (www.appmaker.example), which can't be had here: it
' serves the files kept in www/ beside it, on port 80 of this machine (or the port given as the
' first argument), under the same paths as the real server.
Imports System.IO
Imports System.Net

Module Program
    Sub Main(ByVal args As String())
        Dim root As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www")
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://+:" & If(args.Length > 0, args(0), "80") & "/")
        listener.Start()
        Console.WriteLine("Update server stand-in serving " & root)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim file As String = Path.Combine(root, context.Request.Url.AbsolutePath.TrimStart("/"c))
            Try
                If IO.File.Exists(file) Then
                    Dim body As Byte() = IO.File.ReadAllBytes(file)
                    context.Response.ContentType = If(file.EndsWith(".html"), "text/html; charset=utf-8", "application/json; charset=utf-8")
                    context.Response.OutputStream.Write(body, 0, body.Length)
                Else
                    context.Response.StatusCode = 404
                End If
                Console.WriteLine(context.Response.StatusCode & " " & context.Request.Url.AbsolutePath)
            Finally
                context.Response.Close()
            End Try
        Loop
    End Sub
End Module
