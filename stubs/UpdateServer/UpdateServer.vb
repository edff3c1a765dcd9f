' Stands in for the update host that Pult_Load downloads Pult_ver.txt from, which cannot be
' reached here. The program's WebClient is pointed at it as its proxy (http_proxy=http://127.0.0.1:8642),
' so requests arrive in absolute form for any host; each GET is answered with the file under this
' program's own folder at the request's path (the query is ignored), anything else with 404.
' Usage: mono UpdateServer.exe [port]   (default 8642); runs until killed.
Module Program
    Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8642)
        Dim mappa = System.IO.Path.GetFullPath(AppDomain.CurrentDomain.BaseDirectory).TrimEnd("/"c, "\"c)
        ' Mono's HttpListener matches a prefix's host against the request's host (users.example
        ' here), so only the wildcard prefix accepts any host; it binds all interfaces, hence the
        ' loopback check below.
        Dim figyelő As New System.Net.HttpListener
        figyelő.Prefixes.Add("http://*:" & port & "/")
        figyelő.Start()
        Console.WriteLine("UpdateServer listening on port " & port & " (loopback clients only), serving " & mappa)
        Do
            Dim k = figyelő.GetContext()
            ' Mono hands on even a request it has already refused itself (a POST without a length
            ' gets 411 and its connection is closed); reading such a request throws: skip it.
            Try
                Válaszol(k, mappa)
            Catch ex As Exception
                Console.Error.WriteLine("UpdateServer: " & ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Válaszol(k As System.Net.HttpListenerContext, mappa As String)
        Dim válasz = k.Response
        Dim fájl = System.IO.Path.GetFullPath(System.IO.Path.Combine(mappa, Uri.UnescapeDataString(k.Request.Url.AbsolutePath).TrimStart("/"c)))
        If Not System.Net.IPAddress.IsLoopback(k.Request.RemoteEndPoint.Address) Then
            válasz.StatusCode = 403
        ElseIf k.Request.HttpMethod = "GET" AndAlso fájl.StartsWith(mappa & System.IO.Path.DirectorySeparatorChar) AndAlso System.IO.File.Exists(fájl) Then
            Dim tartalom = System.IO.File.ReadAllBytes(fájl)
            válasz.ContentType = "application/octet-stream"
            válasz.ContentLength64 = tartalom.Length
            válasz.OutputStream.Write(tartalom, 0, tartalom.Length)
        Else
            válasz.StatusCode = 404
        End If
        válasz.Close()
    End Sub
End Module
