' Keeps a rolling window of the last ten IP strings and decides when one address has taken over as
' the steady connection. Callers pass each observed address to addIpToArray, then call
' isNewConnection. When all ten slots agree on an address other than the stored one, it becomes
' ConnectingAddress, and HostAddress is filled by a lookup or a fixed marker. The location
' properties are plain holders that callers set and read.
Imports PacketDotNet
Imports SharpPcap

Public Class fapperReporter

    Dim _MyIPAddress As String
    Dim _ConnectingAddress As String
    Dim _HostAddress As String
    Dim _Country As String
    Dim _Region As String
    Dim _City As String
    Dim _ZipCode As String
    Dim _Latitude As String
    Dim _Longitude As String
    ''' <summary>
    ''' A one-based Collection that addIpToArray keeps at ten entries at most, with the oldest at
    ''' index 1.
    ''' </summary>
    Dim _ipArray As New Collection()

    Public Property Longitude() As String
        Get
            Return _Longitude
        End Get
        Set(ByVal value As String)
            _Longitude = value
        End Set
    End Property

    Public Property Latitude() As String
        Get
            Return _Latitude
        End Get
        Set(ByVal value As String)
            _Latitude = value
        End Set
    End Property

    Public Property ZipCode() As String
        Get
            Return _ZipCode
        End Get
        Set(ByVal value As String)
            _ZipCode = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            _City = value
        End Set
    End Property

    Public Property Region() As String
        Get
            Return _Region
        End Get
        Set(ByVal value As String)
            _Region = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return _Country
        End Get
        Set(ByVal value As String)
            _Country = value
        End Set
    End Property

    Public Property HostAddress() As String
        Get
            Return _HostAddress
        End Get
        Set(ByVal value As String)
            _HostAddress = value
        End Set
    End Property

    Public Property ConnectingAddress() As String
        Get
            Return _ConnectingAddress
        End Get
        Set(ByVal value As String)
            _ConnectingAddress = value
        End Set
    End Property

    Public Property MyIPAddress() As String
        Get
            Return _MyIPAddress
        End Get
        Set(ByVal value As String)
            _MyIPAddress = value
        End Set
    End Property

    Public Sub addIpToArray(ByVal ipstring As String)
        _ipArray.Add(ipstring)
        ' The eleventh add drops index 1, the oldest, so after twelve adds the window holds adds
        ' three through twelve.
        If _ipArray.Count > 10 Then
            _ipArray.Remove(1)
        End If
    End Sub

    Public Function isNewConnection(ByVal resolve As Boolean) As Boolean
        Dim lastIP As String = Me._ConnectingAddress
        Dim firstIP As String = ""
        ' With fewer than ten samples the answer is always False and no state changes.
        If (_ipArray.Count >= 10) Then
            For i As Integer = 1 To _ipArray.Count
                If i = 1 Then
                    firstIP = CStr(_ipArray(i))
                ElseIf firstIP <> CStr(_ipArray(i)) Then
                    Return False
                End If
            Next
        Else
            Return False
        End If
        ' If the steady address equals the stored one, nothing is updated, so a stable peer yields
        ' True only once.
        If lastIP = firstIP Then
            Return False
        Else
            Me._ConnectingAddress = firstIP
            Dim ipObj As New FapTracker.clsIP
            If (resolve = True) Then
                Me._HostAddress = ipObj.IPToHostName(Me._ConnectingAddress)
            Else
                Me._HostAddress = "RESOLVING DISABLED"
            End If
            ipObj = Nothing
        End If
        Return True

    End Function
End Class
