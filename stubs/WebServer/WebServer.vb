' Stand-in for the program's two web servers, on this machine:
' - the update server: serves the files of a folder over HTTP under a URL prefix (the version file
'   and the download that UpdateChecker asks for);
' - the registration key server: accepts every connection on its port and closes it at once, so
'   every registration request is refused.
' Usage: WebServer <url prefix, e.g. http://localhost:8087/update/> <folder> <refusing port, e.g. 8443>
Module WebServer

    Sub Main(ByVal args As String())
        Dim refuser As New Sockets.TcpListener(IPAddress.Loopback, CInt(args(2)))
        refuser.Start()
        Dim refusing As New Threading.Thread(Sub()
                                                 Do
                                                     refuser.AcceptTcpClient().Close()
                                                 Loop
                                             End Sub)
        refusing.IsBackground = True
        refusing.Start()

        Dim listener As New HttpListener()
        listener.Prefixes.Add(args(0))
        listener.Start()
        Console.WriteLine("Serving " & args(1) & " at " & args(0) & "; refusing port " & args(2))
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim name As String = Uri.UnescapeDataString(context.Request.Url.AbsolutePath.Substring(New Uri(args(0)).AbsolutePath.Length))
            Dim file As String = Path.Combine(args(1), name)
            If name = String.Empty Then
                context.Response.StatusCode = 200
            ElseIf IO.File.Exists(file) Then
                Dim data As Byte() = IO.File.ReadAllBytes(file)
                context.Response.ContentLength64 = data.Length
                context.Response.OutputStream.Write(data, 0, data.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
