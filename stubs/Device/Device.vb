' Stand-in for the Wi-Fi module's HTTP interface, a device that can't be had here.
' Usage: Device.exe PORT LEVEL... listens on http://127.0.0.1:PORT/ and answers each POST to
' /cgi/at whose JSON cmd is AT*WSRSS? with the next of the given levels, in turn, as
' {"rsp":["*WSRSS:LEVEL"]}; any other request, or a level given as ERROR, gets {"rsp":["ERROR"]}.

Module Device
    Sub Main(ByVal args() As String)
        Dim prefix As String = "http://127.0.0.1:" & args(0) & "/"
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Listening on " & prefix)
        Dim turn As Integer = 0
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim body As String = New StreamReader(context.Request.InputStream).ReadToEnd()
            Dim answer As String = "ERROR"
            If context.Request.HttpMethod = "POST" AndAlso context.Request.Url.AbsolutePath = "/cgi/at" _
                AndAlso Command(body) = "AT*WSRSS?" Then
                Dim level As String = args(1 + turn Mod (args.Length - 1))
                turn += 1
                If level <> "ERROR" Then answer = "*WSRSS:" & level
            End If
            Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes("{""rsp"":[""" & answer & """]}")
            context.Response.ContentType = "application/json"
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    ' The request's cmd, or Nothing where the body is not a JSON object holding one.
    Private Function Command(ByVal body As String) As String
        Try
            Dim fields As Dictionary(Of String, Object) = New JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(body)
            If fields IsNot Nothing AndAlso fields.ContainsKey("cmd") Then Return TryCast(fields("cmd"), String)
        Catch ex As Exception
        End Try
        Return Nothing
    End Function
End Module
