' These capture on the loopback adapter for real, so they run as root.
Public Class CaptureTests

    ''' <summary>
    ''' Expected clipboard text: the address, then country, region, city and postal code, then
    ''' latitude and longitude with their labels, each ended by CRLF. There is no host-name line
    ''' because resolving is off in this window, as the host label below shows.
    ''' </summary>
    Private Const UkCopy As String = "127.0.0.2" & vbCrLf & "United Kingdom" & vbCrLf & "England" & vbCrLf & "London" & vbCrLf &
        "EC1A 1BB" & vbCrLf & "Latitude: 51.5142" & vbCrLf & "Longitude: -0.0931" & vbCrLf

    <Fact>
    Public Sub NewPeerShowsItsAddressAndLocationAndCopyTakesTheChosenFields()
        ' A geocoding server on a fresh port becomes the default proxy, so the UK values depend on
        ' ranges.csv having a range that covers 127.0.0.2.
        UseGeoService(True)
        Using f As receiver = NewReceiverOnLoopback()
            f.cmdStart.PerformClick()
            Try
                Assert.Equal("&STOP Capture", f.cmdStart.Text)
                Assert.True(f.StartToolStripMenuItem.Checked)
                Assert.False(f.StopToolStripMenuItem.Checked)
                ' Twelve datagrams, 50 ms apart, exceed the ten agreeing addresses that the
                ' reporter needs before it reports a new peer.
                SendUdp("127.0.0.2")
                ' The form's timers only run while messages are pumped, so the labels only change
                ' inside PumpUntil.
                Assert.True(PumpUntil(Function() f.lblIncomingIP.Text = "127.0.0.2"))
                Assert.Equal("RESOLVING DISABLED", f.lblHostAddress.Text)
                Assert.Equal({"United Kingdom", "England", "London", "EC1A 1BB", "51.5142", "-0.0931"},
                             {f.lblCountry.Text, f.lblRegion.Text, f.lblCity.Text, f.lblZipCode.Text, f.lblLat.Text, f.lblLong.Text})
                f.cmdCopy.PerformClick()
                Assert.Equal(UkCopy, Clipboard.GetText())
            Finally
                ' Capture is stopped in Finally so the shared loopback device is not left open for
                ' the next test, since tests run one at a time.
                f.cmdStart.PerformClick()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StopClosesTheDeviceAndStartCapturesAgain()
        Using f As receiver = NewReceiverOnLoopback()
            f.cmdStart.PerformClick()
            ' The test waits until the device has started, so the second click stops a capture
            ' that is really running.
            PumpUntil(Function() LibPcapLiveDeviceList.Instance("lo").Started)
            f.cmdStart.PerformClick()
            Assert.Equal("&Start Capture", f.cmdStart.Text)
            Assert.True(f.StopToolStripMenuItem.Checked)
            Assert.False(f.StartToolStripMenuItem.Checked)
            ' Opened being false shows that Stop closes the device rather than only pausing it.
            Assert.False(LibPcapLiveDeviceList.Instance("lo").Opened)

            ' The proxy now points at a closed port, so the location request fails and the country
            ' label shows the outage text.
            UseGeoService(False)
            f.StartToolStripMenuItem.PerformClick()
            Try
                Assert.Equal("&STOP Capture", f.cmdStart.Text)
                SendUdp("127.0.0.3")
                Assert.True(PumpUntil(Function() f.lblIncomingIP.Text = "127.0.0.3"))
                Assert.Equal("GEOCODING SERVICE IS DOWN!", f.lblCountry.Text)
            Finally
                f.StopToolStripMenuItem.PerformClick()
            End Try
            Assert.Equal("&Start Capture", f.cmdStart.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TrayTakesTheMinimizedWindowShowsNewPeersAndRestoresOnDoubleClick()
        UseGeoService(True)
        Using f As receiver = NewReceiverOnLoopback()
            f.WindowState = FormWindowState.Minimized
            ' Minimizing should hide the window and show the tray icon instead.
            Assert.True(PumpUntil(Function() Not f.Visible AndAlso f.nfi.Visible))
            f.StartToolStripMenuItem.PerformClick()
            Try
                ' The clipboard is seeded first, which proves a new peer copies its fields without
                ' a click.
                Clipboard.SetDataObject("before")
                SendUdp("127.0.0.2")
                Assert.True(PumpUntil(Function() f.nfi.Text = "United Kingdom London England"))
                Assert.Equal(UkCopy, f.nfi.BalloonTipText)
                Assert.True(f.nfi.Visible)
                Assert.Equal(UkCopy, Clipboard.GetText())
                Clipboard.SetDataObject("before")
                ' The protected handler is invoked to simulate a balloon click, and the clipboard
                ' was reset first to prove the click copies again.
                Raise(f.nfi, "OnBalloonTipClicked", EventArgs.Empty)
                Assert.Equal(UkCopy, Clipboard.GetText())
                Dim shown As Integer = 0
                AddHandler f.nfi.BalloonTipShown, Sub() shown += 1
                f.ShowInfoBubbleToolStripMenuItem.PerformClick()
                Assert.Equal(1, shown)
            Finally
                f.StopToolStripMenuItem.PerformClick()
            End Try
            ' A left double-click on the tray icon restores the window and hides the icon.
            Raise(f.nfi, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.True(PumpUntil(Function() f.WindowState = FormWindowState.Normal))
            Assert.True(f.Visible)
            Assert.False(f.nfi.Visible)
        End Using
    End Sub
End Class
