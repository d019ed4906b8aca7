''' <summary>
''' These tests drive fapperReporter directly through addIpToArray and isNewConnection, with no
''' capture. They check that a peer is reported once, after its last ten addresses agree, and that a
''' host name is looked up only when asked.
''' </summary>
Public Class ReporterTests

    Private Shared Sub AddTimes(ByVal reporter As fapperReporter, ByVal address As String, ByVal times As Integer)
        For i As Integer = 1 To times
            reporter.addIpToArray(address)
        Next
    End Sub

    <Fact>
    Public Sub ReportsANewPeerOnceWhenTheLastTenAddressesAgree()
        Dim reporter As New fapperReporter
        AddTimes(reporter, "127.0.0.2", 9)
        Assert.False(reporter.isNewConnection(False))
        AddTimes(reporter, "127.0.0.3", 1)
        Assert.False(reporter.isNewConnection(False))
        AddTimes(reporter, "127.0.0.2", 9)
        Assert.False(reporter.isNewConnection(False))
        AddTimes(reporter, "127.0.0.2", 1)
        Assert.True(reporter.isNewConnection(False))
        Assert.Equal("127.0.0.2", reporter.ConnectingAddress)
        ' The same peer is not reported twice.
        Assert.False(reporter.isNewConnection(False))
    End Sub

    <Fact>
    Public Sub NewPeerGetsItsHostNameOnlyWhileResolving()
        Dim reporter As New fapperReporter
        AddTimes(reporter, "127.0.0.1", 10)
        Assert.True(reporter.isNewConnection(True))
        Assert.Equal("localhost", reporter.HostAddress)
        ' Clearing ConnectingAddress makes the same address count as new again.
        reporter.ConnectingAddress = ""
        Assert.True(reporter.isNewConnection(False))
        Assert.Equal("RESOLVING DISABLED", reporter.HostAddress)
    End Sub
End Class
