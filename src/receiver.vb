' Captures incoming UDP packets on a chosen network adapter, skipping those sent from this
' machine's own address, and shows where each new sender is located. The capture side only passes
' source addresses to fapster. A form timer on the UI thread asks fapster whether a new connection
' has appeared, looks the address up with a geolocation web service and fills the labels. The
' Start button's caption also serves as the run state: Start builds a fresh fapster, finds the
' device and starts capture, and Stop closes the device and discards fapster. Minimizing hides the
' form behind nfi, which then shows each result in a balloon and copies it to the clipboard.
Imports System.Threading
Imports System.Threading.Timer
Imports SharpPcap
Imports PacketDotNet

Public Class receiver
    Dim CaptureThread As Thread
    ''' <summary>
    ''' Read once when the form is created. Each device's Description, or its Name when that is
    ''' Nothing, is both what the combo box lists and what cmdStart_Click matches against.
    ''' </summary>
    Dim devices As LibPcapLiveDeviceList = LibPcapLiveDeviceList.Instance

    Dim selectedDevice As LibPcapLiveDevice
    Dim portnum As Integer = 0
    ''' <summary>
    ''' Replaced on each Start and set to Nothing on Stop, so code that can run while stopped must
    ''' check for Nothing, as copySub does.
    ''' </summary>
    Dim fapster As New fapperReporter
    ''' <summary>
    ''' Passed to isNewConnection on every tick, and decides whether copySub includes the host
    ''' address; only the resolve menu items change it.
    ''' </summary>
    Dim resolve As Boolean = False
    ''' <summary>
    ''' Holds the last text built by copySub; the tick handler reuses it as the balloon text.
    ''' </summary>
    Dim copytext As String = String.Empty

    ''' <summary>
    ''' End stops the whole process, capture included. The device is closed first, as under Mono
    ''' End never returns while a capture is still running; the Exit menus do the same.
    ''' </summary>
    Private Sub receiver_FormClosed(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles MyBase.FormClosed
        If selectedDevice IsNot Nothing Then selectedDevice.Close()
        End
    End Sub

    Private Sub receiver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCity.Text = ""
        lblCountry.Text = ""
        lblHostAddress.Text = ""
        lblIncomingIP.Text = ""
        lblLat.Text = ""
        lblLong.Text = ""
        lblRegion.Text = ""
        lblZipCode.Text = ""
        ' Starts in the resolve-off and stopped state, matching the initial values of resolve and
        ' the button caption.
        ResolveOffToolStripMenuItem.Checked = True
        ResolveOffToolStripMenuItem1.Checked = True
        StopToolStripMenuItem.Checked = True
        If devices.Count = 0 Then
            cmbAdapter.Items.Add("NO DEVICES FOUND ASSHOLE")
            Exit Sub
        End If

        Dim desc As LibPcapLiveDevice

        For Each desc In devices
            ' cmdStart_Click finds the device again with this same expression, so the two must
            ' stay identical.
            cmbAdapter.Items.Add(If(desc.Description, desc.Name))
        Next
       
    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        ' The caption is the only record of whether capture is running; the Start and Stop menu
        ' items test it the same way.
        If cmdStart.Text = "&Start Capture" Then
            ' With no devices found, the only item is the placeholder, which is no adapter.
            If cmbAdapter.SelectedIndex = -1 OrElse devices.Count = 0 Then
                MsgBox("SELECT AN ADAPTER FIRST", MsgBoxStyle.Exclamation, "derp!")
                ' Brings the form back if it is hidden, so the adapter list can be reached.
                Me.Show()
                cmbAdapter.Focus()
                Exit Sub
            End If
            fapster = New fapperReporter
            ' Takes the first address the host name resolves to; CaptureFapper puts it into the
            ' capture filter so this machine's own packets are dropped.
            fapster.MyIPAddress = System.Net.Dns.GetHostByName(System.Net.Dns.GetHostName).AddressList(0).ToString

            ' Every matching device is assigned in turn, so if two adapters share a description
            ' the last one in the list wins.
            For Each desc As LibPcapLiveDevice In devices
                If If(desc.Description, desc.Name) = cmbAdapter.SelectedItem.ToString Then
                    selectedDevice = desc
                End If
            Next
            CaptureThread = New Thread(AddressOf CaptureFapper)
            CaptureThread.Start()
            cmdStart.Text = "&STOP Capture"
            tmrFapTrap.Start()
            StartToolStripMenuItem.Checked = True
            StopToolStripMenuItem.Checked = False
        Else
            ' The timer is stopped before fapster is cleared, so tmrFapTrap_Tick never runs with
            ' fapster set to Nothing.
            CaptureThread.Abort()
            selectedDevice.Close()
            tmrFapTrap.Stop()
            fapster = Nothing
            cmdStart.Text = "&Start Capture"
            StartToolStripMenuItem.Checked = False
            StopToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub CaptureFapper()
        ' The handler is attached before Open and StartCapture, so the first packets are not
        ' missed.
        AddHandler selectedDevice.OnPacketArrival, New PacketArrivalEventHandler(AddressOf device_OnPacketArrival)
        ' DeviceModes.None opens the adapter without promiscuous mode, so only traffic addressed
        ' to this machine is seen; 1000 is the read timeout in milliseconds.
        selectedDevice.Open(DeviceModes.None, 1000)
        selectedDevice.Filter = "udp and not ip src net  " & fapster.MyIPAddress
        ' StartCapture returns once SharpPcap's own background capture loop is running, and that
        ' loop raises OnPacketArrival for each packet.
        selectedDevice.StartCapture()
    End Sub

    ''' <summary>
    ''' This runs on the capture thread. It only hands the source address to fapster and leaves all
    ''' control updates to the timer on the UI thread.
    ''' </summary>
    ' PacketCapture is a ref struct, which Visual Basic takes only in a member marked Obsolete.
    <Obsolete>
    Private Sub device_OnPacketArrival(ByVal sender As Object, ByVal e As PacketCapture)
        ' The first GetPacket gives the raw capture and the second parses it into layered
        ' PacketDotNet packets.
        Dim pkt As Packet = e.GetPacket().GetPacket()
        ' Extract returns Nothing when the packet has no UDP layer, and the If below skips those
        ' packets.
        Dim udp As UdpPacket = pkt.Extract(Of UdpPacket)()

        If udp IsNot Nothing Then
            ' The parent of the UDP layer is the IP layer, which may be IPv4 or IPv6.
            Dim ip As IpPacket = CType(udp.ParentPacket, IpPacket)
            Dim srcIP As System.Net.IPAddress = ip.SourceAddress
            ' Every exception from fapster is swallowed, including a NullReferenceException when a
            ' packet arrives after Stop has set fapster to Nothing.
            Try
                fapster.addIpToArray(srcIP.ToString)
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub tmrFapTrap_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFapTrap.Tick
        ' Nothing on the form changes on a tick where this returns False.
        If fapster.isNewConnection(resolve) Then
            lblIncomingIP.Text = fapster.ConnectingAddress
            Try
                'use freegeoip webservice
                Dim httpGeoWebRequest As System.Net.HttpWebRequest = System.Net.WebRequest.Create("http://freegeoip.appspot.com/xml/" & lblIncomingIP.Text)
                Dim httpGeoWebResponse As System.Net.HttpWebResponse = httpGeoWebRequest.GetResponse()
                Dim datastream As IO.StreamReader = New IO.StreamReader(httpGeoWebResponse.GetResponseStream)
                Dim responseText As String = datastream.ReadToEnd()
                datastream.Close()

                Dim xmlcity As New Xml.XmlDocument
                xmlcity.LoadXml(responseText)

                ' Only Response elements at the document root match; each one overwrites all six
                ' fields, so the last one wins.
                For Each node As Xml.XmlNode In xmlcity.SelectNodes("Response")

                    ' Item returns Nothing for a missing child, so the InnerText call then throws
                    ' and the Catch below runs.
                    fapster.Country = node.Item("CountryName").InnerText
                    fapster.Region = node.Item("RegionName").InnerText
                    fapster.City = node.Item("City").InnerText
                    fapster.ZipCode = node.Item("ZipCode").InnerText
                    fapster.Latitude = node.Item("Latitude").InnerText
                    fapster.Longitude = node.Item("Longitude").InnerText

                Next

            Catch ex As Exception
                ' Any network, XML or missing-element failure ends up here. The other fields are
                ' cleared, so none of them is left over from the previous address.
                fapster.Country = "GEOCODING SERVICE IS DOWN!"
                fapster.Region = ""
                fapster.City = ""
                fapster.ZipCode = ""
                fapster.Latitude = ""
                fapster.Longitude = ""

            End Try
            lblCity.Text = fapster.City
            lblCountry.Text = fapster.Country
            lblRegion.Text = fapster.Region
            ' HostAddress is not set in this handler; the label shows whatever fapster holds.
            lblHostAddress.Text = fapster.HostAddress
            lblZipCode.Text = fapster.ZipCode
            lblLong.Text = fapster.Longitude
            lblLat.Text = fapster.Latitude
            ' nfi is visible only while the form is minimized to the tray, so balloons and
            ' automatic clipboard copies happen only then.
            If nfi.Visible = True Then
                copySub()
                nfi.BalloonTipText = copytext
                ' Left keeps the tooltip to at most 60 characters, which is under the NotifyIcon
                ' text limit.
                nfi.Text = Microsoft.VisualBasic.Left(lblCountry.Text & " " & lblCity.Text & " " & lblRegion.Text, 60)
                nfi.ShowBalloonTip(3000)
            End If
        End If
    End Sub

    Private Sub copySub()
        ' Cleared before the Nothing check, so after Stop no stale text is kept or used as the
        ' balloon text.
        copytext = String.Empty
        If fapster Is Nothing Then
            Exit Sub
        End If
        If chkIP.Checked = True Then
            copytext &= fapster.ConnectingAddress & vbCrLf
        End If
        ' The host address is included only while resolve is on, even if its box is ticked.
        If resolve = True Then
            If chkHostAddress.Checked = True Then
                copytext &= fapster.HostAddress & vbCrLf
            End If
        End If
        If chkCountry.Checked = True Then
            copytext &= fapster.Country & vbCrLf
        End If
        If chkRegion.Checked = True Then
            copytext &= fapster.Region & vbCrLf
        End If
        If chkCity.Checked = True Then
            copytext &= fapster.City & vbCrLf
        End If
        If chkPostalCode.Checked = True Then
            copytext &= fapster.ZipCode & vbCrLf
        End If
        If chkLat.Checked = True Then
            copytext &= "Latitude: " & fapster.Latitude & vbCrLf
        End If
        If chkLong.Checked = True Then
            copytext &= "Longitude: " & fapster.Longitude & vbCrLf
        End If
        ' The clipboard is left unchanged when no box is ticked.
        If copytext <> String.Empty Then
            Clipboard.SetDataObject(copytext)
        End If
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click

        copySub()

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        If selectedDevice IsNot Nothing Then selectedDevice.Close()
        End
    End Sub

    ''' <summary>
    ''' This pair and the ResToolStripMenuItem pair each update only their own check marks, and both
    ''' set the same resolve flag.
    ''' </summary>
    Private Sub ResolveOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolveOnToolStripMenuItem.Click
        resolve = True
        ResolveOnToolStripMenuItem.Checked = True
        ResolveOffToolStripMenuItem.Checked = False
    End Sub

    Private Sub ResolveOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolveOffToolStripMenuItem.Click
        resolve = False
        ResolveOnToolStripMenuItem.Checked = False
        ResolveOffToolStripMenuItem.Checked = True
    End Sub

    Private Sub nfi_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles nfi.BalloonTipClicked
        copySub()
    End Sub

    Private Sub nfi_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nfi.MouseDoubleClick
        ' Mono still reports the form minimized while Show runs, so receiver_Resize is left out
        ' until the form is restored.
        RemoveHandler Resize, AddressOf receiver_Resize
        Me.Show()
        WindowState = FormWindowState.Normal
        AddHandler Resize, AddressOf receiver_Resize
        ' Hiding the icon again also stops the tick handler's balloons and automatic copies.
        nfi.Visible = False
    End Sub

    Private Sub receiver_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Minimizing moves the form to the tray: the icon is shown and the form is hidden. Any
            ' error is reported in a message box.
            If WindowState = FormWindowState.Minimized Then
                WindowState = FormWindowState.Minimized
                nfi.Visible = True
                Hide()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ResToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResToolStripMenuItem.Click
        ResToolStripMenuItem.Checked = True
        ResolveOffToolStripMenuItem1.Checked = False
        resolve = True
    End Sub

    Private Sub ResolveOffToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolveOffToolStripMenuItem1.Click
        ResToolStripMenuItem.Checked = False
        ResolveOffToolStripMenuItem1.Checked = True
        resolve = False
    End Sub

    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        If selectedDevice IsNot Nothing Then selectedDevice.Close()
        End
    End Sub

    Private Sub ShowInfoBubbleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowInfoBubbleToolStripMenuItem.Click
        Try
            ' Shows the balloon with whatever text it last had, and ignores any error.
            nfi.ShowBalloonTip(5000)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub StartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click
        StartToolStripMenuItem.Checked = True
        StopToolStripMenuItem.Checked = False
        ' Hands off to cmdStart_Click only when capture is stopped, so the caption and the work
        ' done there stay in step.
        If cmdStart.Text = "&Start Capture" Then
            cmdStart_Click(Me, e)
        End If
    End Sub

    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        StopToolStripMenuItem.Checked = True
        StartToolStripMenuItem.Checked = False
        ' Hands off only while capture is running, so a second Stop does nothing.
        If cmdStart.Text <> "&Start Capture" Then
            cmdStart_Click(Me, e)
        End If
    End Sub

    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem.Click
        ' Both Donate items show the same frmDonate.
        frmDonate.Show()
    End Sub

    Private Sub DonateToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem1.Click
        frmDonate.Show()
    End Sub
End Class
