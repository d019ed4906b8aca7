' Stand-in for the geocoding web service that FapTracker asks (GET /xml/<IPv4 address>), which
' cannot be reached here. It listens on loopback only and answers each request with a Response
' element looked up in ranges.csv; an address in no range gets a Response whose fields are empty.
' The program reaches it as its HTTP proxy, so the request line may hold the full URL.
' Start: mono GeoService.exe [port]   (port 8080 by default)

Public Module GeoService

    Private ReadOnly FieldNames As String() = {"CountryName", "RegionName", "City", "ZipCode", "Latitude", "Longitude"}

    Public Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 0, CInt(args(0)), 8080))
        listener.Start()
        Console.WriteLine("GeoService listening on " & listener.LocalEndpoint.ToString())
        Serve(listener)
    End Sub

    ''' <summary>Answers the requests that reach a started listener, one at a time, for good.</summary>
    Public Sub Serve(ByVal listener As TcpListener)
        Dim rows As List(Of String()) = LoadRanges(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ranges.csv"))
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream(), rows)
                Catch ex As Exception
                End Try
            End Using
        Loop
    End Sub

    Private Function LoadRanges(ByVal file As String) As List(Of String())
        Dim rows As New List(Of String())
        For Each line As String In IO.File.ReadAllLines(file)
            If line.Trim() <> "" AndAlso Not line.StartsWith("#") Then rows.Add(line.Split(","c))
        Next
        Return rows
    End Function

    Private Sub Answer(ByVal stream As NetworkStream, ByVal rows As List(Of String()))
        Dim reader As New StreamReader(stream)
        ' GET http://host/xml/1.2.3.4 HTTP/1.1 (through a proxy) or GET /xml/1.2.3.4 HTTP/1.1
        Dim requestLine As String() = reader.ReadLine().Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        Dim target As String = requestLine(1)
        Dim status As String = "200 OK"
        Dim body As String = ""
        Dim address As IPAddress = Nothing
        Dim marker As Integer = target.IndexOf("/xml/")
        If requestLine(0) <> "GET" OrElse marker < 0 OrElse
           Not IPAddress.TryParse(target.Substring(marker + 5), address) OrElse
           address.AddressFamily <> AddressFamily.InterNetwork Then
            status = "404 Not Found"
        Else
            body = Lookup(address, rows).ToString()
        End If
        Dim content As Byte() = Text.Encoding.UTF8.GetBytes(body)
        Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
            "Content-Type: text/xml; charset=utf-8" & vbCrLf & "Content-Length: " & content.Length & vbCrLf &
            "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(content, 0, content.Length)
    End Sub

    Private Function Lookup(ByVal address As IPAddress, ByVal rows As List(Of String())) As XElement
        Dim response As New XElement("Response")
        Dim found As String() = Nothing
        Dim value As Long = ToNumber(address)
        For Each row As String() In rows
            If ToNumber(IPAddress.Parse(row(0))) <= value AndAlso value <= ToNumber(IPAddress.Parse(row(1))) Then
                found = row
                Exit For
            End If
        Next
        For i As Integer = 0 To FieldNames.Length - 1
            response.Add(New XElement(FieldNames(i), If(found Is Nothing, "", found(i + 2))))
        Next
        Return response
    End Function

    Private Function ToNumber(ByVal address As IPAddress) As Long
        Dim b As Byte() = address.GetAddressBytes()
        Return CLng(b(0)) << 24 Or CLng(b(1)) << 16 Or CLng(b(2)) << 8 Or b(3)
    End Function
End Module
