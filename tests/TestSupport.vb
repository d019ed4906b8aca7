' Shared by the tests: the capture device and the clipboard are one for the whole machine.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestSupport

    ''' <summary>Runs the form's messages, timers included, until the condition holds or time runs out.</summary>
    Friend Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    ''' <summary>Raises a component's event through its protected or private On... method.</summary>
    Friend Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>Points the program's web requests at a new geocoding stand-in, or at a closed port.</summary>
    Friend Sub UseGeoService(ByVal up As Boolean)
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
        If up Then
            Dim server As New Threading.Thread(Sub() GeoService.GeoService.Serve(listener)) With {.IsBackground = True}
            server.Start()
        Else
            listener.Stop()
        End If
    End Sub

    ''' <summary>Sends datagrams from a loopback address to 127.0.0.1, 50 ms apart.</summary>
    Friend Sub SendUdp(ByVal source As String, Optional ByVal count As Integer = 12)
        Using client As New Net.Sockets.UdpClient(New Net.IPEndPoint(Net.IPAddress.Parse(source), 0))
            For i As Integer = 1 To count
                client.Send(New Byte() {1}, 1, "127.0.0.1", 40000)
                Threading.Thread.Sleep(50)
            Next
        End Using
    End Sub

    ''' <summary>A shown main window with the loopback adapter chosen.</summary>
    Friend Function NewReceiverOnLoopback() As receiver
        Dim f As New receiver
        f.Show()
        f.cmbAdapter.SelectedIndex = f.cmbAdapter.Items.IndexOf("lo")
        Return f
    End Function
End Module
