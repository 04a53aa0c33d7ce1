''' <summary>
''' Stand-in for the chat service's webhook endpoint, which can't be reached here.
''' Listens on 127.0.0.1 on the port given as its argument and takes a form POST
''' (username, avatar_url, content) to /api/webhooks/&lt;id&gt;/&lt;token&gt;: it prints
''' "username: content" and answers 204, or answers 400 with a JSON error when content is empty.
''' </summary>
Module WebhookStub
    Sub Main(args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("Webhook URL: http://127.0.0.1:" & args(0) & "/api/webhooks/1/stub")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim path As String() = context.Request.Url.AbsolutePath.Trim("/"c).Split("/"c)
            If context.Request.HttpMethod <> "POST" OrElse path.Length <> 4 OrElse path(0) <> "api" OrElse path(1) <> "webhooks" Then
                context.Response.StatusCode = 404
            Else
                Dim form As NameValueCollection
                Using reader As New StreamReader(context.Request.InputStream)
                    form = HttpUtility.ParseQueryString(reader.ReadToEnd())
                End Using
                If String.IsNullOrEmpty(form("content")) Then
                    Dim body As Byte() = Encoding.UTF8.GetBytes("{""message"": ""Cannot send an empty message"", ""code"": 50006}")
                    context.Response.StatusCode = 400
                    context.Response.ContentType = "application/json"
                    context.Response.OutputStream.Write(body, 0, body.Length)
                Else
                    Console.WriteLine(form("username") & ": " & form("content"))
                    context.Response.StatusCode = 204
                End If
            End If
            context.Response.Close()
        Loop
    End Sub
End Module
