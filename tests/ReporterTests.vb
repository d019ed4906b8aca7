Public Class ReporterTests

    <Fact>
    Public Sub ReportsANewPeerOnceWhenTheLastTenAddressesAgree()
        Dim reporter As New fapperReporter
        For i As Integer = 1 To 9
            reporter.addIpToArray("127.0.0.2")
        Next
        Assert.False(reporter.isNewConnection(False))
        reporter.addIpToArray("127.0.0.3")
        Assert.False(reporter.isNewConnection(False))
        For i As Integer = 1 To 9
            reporter.addIpToArray("127.0.0.2")
        Next
        Assert.False(reporter.isNewConnection(False))
        reporter.addIpToArray("127.0.0.2")
        Assert.True(reporter.isNewConnection(False))
        Assert.Equal("127.0.0.2", reporter.ConnectingAddress)
        Assert.False(reporter.isNewConnection(False))
    End Sub

    <Fact>
    Public Sub NewPeerGetsItsHostNameOnlyWhileResolving()
        Dim reporter As New fapperReporter
        For i As Integer = 1 To 10
            reporter.addIpToArray("127.0.0.1")
        Next
        Assert.True(reporter.isNewConnection(True))
        Assert.Equal("localhost", reporter.HostAddress)
        reporter.ConnectingAddress = ""
        Assert.True(reporter.isNewConnection(False))
        Assert.Equal("RESOLVING DISABLED", reporter.HostAddress)
    End Sub
End Class
