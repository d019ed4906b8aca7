''' <summary>
''' These tests check main-window behaviour that needs no traffic: the adapter list, the warning
''' when starting without an adapter, the resolve menus, and the donate dialog. Each test shows a
''' fresh receiver inside Using, so it is disposed afterwards.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub StartListsEveryCaptureDeviceWithEmptyValues()
        Using f As New receiver
            f.Show()
            ' Each device shows its description, or its name when the description is null, and the
            ' list must keep the device list's order.
            Dim names As IEnumerable(Of String) = LibPcapLiveDeviceList.Instance.Select(Function(d) If(d.Description, d.Name))
            Assert.Equal(names, f.cmbAdapter.Items.Cast(Of String)())
            For Each value As Label In {f.lblIncomingIP, f.lblHostAddress, f.lblCountry, f.lblRegion, f.lblCity, f.lblZipCode, f.lblLat, f.lblLong}
                Assert.Equal("", value.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StartCaptureWithoutAdapterWarnsAndStartsNothing()
        ' The warning box is modal, so PerformClick blocks. The timer still ticks inside the modal
        ' loop, finds the box by its caption and closes it, which lets the click return.
        Using f As New receiver, closer As New Timer With {.Interval = 200}
            f.Show()
            Dim warned As Boolean = False
            AddHandler closer.Tick, Sub()
                                        Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Text = "derp!")
                                        If box IsNot Nothing Then warned = True : box.Close()
                                    End Sub
            closer.Start()
            f.cmdStart.PerformClick()
            Assert.True(warned)
            Assert.Equal("&Start Capture", f.cmdStart.Text)
            ' A disabled tmrFapTrap shows that no capture polling began.
            Assert.False(f.tmrFapTrap.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ResolveMenusSetTheCheckMarksAndWhetherTheResolvedNameIsCopied()
        Using f As New receiver
            f.Show()
            For Each box As CheckBox In {f.chkIP, f.chkCountry, f.chkRegion, f.chkCity, f.chkPostalCode, f.chkLat, f.chkLong}
                ' All copy boxes are cleared, so only the resolved name can reach the clipboard.
                box.Checked = False
            Next
            ' The Options menu's pair, then the tray menu's pair.
            For Each menu As ToolStripMenuItem() In {New ToolStripMenuItem() {f.ResolveOnToolStripMenuItem, f.ResolveOffToolStripMenuItem},
                                                     New ToolStripMenuItem() {f.ResToolStripMenuItem, f.ResolveOffToolStripMenuItem1}}
                menu(0).PerformClick()
                Assert.Equal({True, False}, {menu(0).Checked, menu(1).Checked})
                f.cmdCopy.PerformClick()
                ' With resolving on, the copy is the empty host name followed by CRLF.
                Assert.Equal(vbCrLf, Clipboard.GetText())
                Clipboard.SetDataObject("before")
                menu(1).PerformClick()
                Assert.Equal({False, True}, {menu(0).Checked, menu(1).Checked})
                f.cmdCopy.PerformClick()
                ' With resolving off and nothing checked, the copy leaves the clipboard as it was.
                Assert.Equal("before", Clipboard.GetText())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DonatePictureHandsTheDonationPageToTheOpenerAndHides()
        Dim opened As String = IO.Path.GetTempFileName()
        Dim browser As String = opened & ".sh"
        ' This script writes its first argument to the temp file; the test relies on the URL
        ' opener running the program named in BROWSER.
        IO.File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" > " & opened & vbLf)
        Process.Start("chmod", "+x " & browser).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Using f As New receiver
            f.Show()
            f.DonateToolStripMenuItem.PerformClick()
            Dim dialog As frmDonate = Application.OpenForms.OfType(Of frmDonate)().Single()
            Assert.True(dialog.Visible)
            Raise(dialog.picDonate, "OnClick", EventArgs.Empty)
            ' The opener runs as a separate process, so the test polls until the file has content.
            Assert.True(PumpUntil(Function() IO.File.ReadAllText(opened) <> ""))
            Assert.StartsWith("https://www.paypal.com/cgi-bin/webscr?cmd=_donations", IO.File.ReadAllText(opened))
            Assert.False(dialog.Visible)
            ' The tray menu item shows the same dialog again, which holds because picture clicks
            ' hide the dialog instead of closing it.
            f.DonateToolStripMenuItem1.PerformClick()
            Assert.True(dialog.Visible)
            dialog.Hide()
        End Using
    End Sub
End Class
