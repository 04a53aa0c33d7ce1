''' <summary>
''' Runs the webhook stand-in from stubs/ on a free loopback port.
''' </summary>
Public Class WebhookStubServer
    Implements IDisposable
    Private ReadOnly server As Process
    Public ReadOnly Url As String

    Public Sub New()
        ' Port 0 lets the system pick a free loopback port, and the probe stops at once so the
        ' stub can bind it.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim stub = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(WebhookStubServer).Assembly.Location), "WebhookStub.exe")
        ' Passes the port as the stub's argument and redirects its output so NextLine can read
        ' what it prints.
        server = Process.Start(New ProcessStartInfo("mono", """" & stub & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' The first line the stub prints ends with the webhook URL, so cutting off the prefix
        ' leaves just the URL.
        Url = NextLine().Substring("Webhook URL: ".Length)
    End Sub

    ''' <summary>
    ''' The stand-in's next printed line, or Nothing after five seconds.
    ''' </summary>
    Public Function NextLine() As String
        Dim line = server.StandardOutput.ReadLineAsync()
        Return If(line.Wait(5000), line.Result, Nothing)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.Dispose()
    End Sub
End Class

Public Class SendTests
    Implements IClassFixture(Of WebhookStubServer)
    Private ReadOnly stub As WebhookStubServer

    Public Sub New(stub As WebhookStubServer)
        Me.stub = stub
    End Sub

    <Fact>
    Public Sub SendHookPostsTheMessageUnderTheUserName()
        Using form As New WebhookForm
            form.Show()
            form.WebhookBox.Text = stub.Url
            form.UserNameBox.Text = "tester"
            form.MessageBox.Text = "hello"
            form.SendButton.PerformClick()
            ' The stub prints "username: content" for each post it accepts, so this shows the
            ' typed name and message arrived.
            Assert.Equal("tester: hello", stub.NextLine())
        End Using
    End Sub

    <Fact>
    Public Sub FailedSendThrowsAndLeavesNoValuesBehind()
        Dim client As New DiscordWebhookClient With {.Webhook = stub.Url, .Username = "tester"}
        ' The stub answers 400 to empty content, and the client is expected to raise WebException.
        Assert.Throws(Of Net.WebException)(Sub() client.Send(""))
        ' The same client then sends normally, showing the failed call left nothing behind.
        client.Send("after")
        Assert.Equal("tester: after", stub.NextLine())
        client.Close()
    End Sub
End Class
