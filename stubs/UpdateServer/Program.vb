' Stand-in for the program's update server, which can't be had here. It serves the folder given
' on its command line: 200 with the file's bytes for a requested path that exists under that
' folder, 404 for any other. Usage: mono UpdateServer.exe PORT FOLDER
' Mono's WebRequest sends its requests to the proxy named by http_proxy, with the full address in
' the request line, so pointing http_proxy at this port brings the program's requests here.
Imports System.IO
Imports System.Net

Public Module Program
    Public Sub Main(ByVal args As String())
        Dim folder = Path.GetFullPath(args(1))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim file = Path.Combine(folder, Uri.UnescapeDataString(context.Request.Url.AbsolutePath).TrimStart("/"c))
            If IO.File.Exists(file) Then
                Dim bytes = IO.File.ReadAllBytes(file)
                context.Response.ContentLength64 = bytes.Length
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub
End Module
