<TestFixture>
Public Class StartTests

    <Test>
    Public Sub PingResolvesLoopbackAndNeverThrowsOnUnknownNames()
        Dim ping As New clsPing
        Assert.IsTrue(ping.Ping("localhost", 2000, True))
        Assert.That(ping.IpAddress, [Is].EqualTo("127.0.0.1").Or.EqualTo("::1"))
        Assert.IsFalse(ping.Ping("no-such-host.invalid", 1000, True))
        Assert.AreEqual("", ping.IpAddress)
    End Sub
End Class
