Public Class clsIP

    ''' <summary>
    ''' Reverse lookup of an IPv4 address through the system's resolver. An address that has no
    ''' name gives back the address itself.
    ''' </summary>
    Public Function IPToHostName(ByVal ipAddress As String) As String
        Try
            Return System.Net.Dns.GetHostEntry(System.Net.IPAddress.Parse(ipAddress)).HostName
        Catch ex As Exception
            Return ipAddress
        End Try
    End Function
End Class
