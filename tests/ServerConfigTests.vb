Public Class ServerConfigTests
    <Fact>
    Public Sub FailsWhenNothingListensAtTheSetting()
        Global.SeldaNor.My.MySettings.Default("ServerConfig") = "http://127.0.0.1:" & FreePort() & "/ibb/server.txt"
        Assert.False(GetServerConfig())
    End Sub
End Class
