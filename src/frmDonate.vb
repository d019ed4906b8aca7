Public Class frmDonate

    Private Sub picDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDonate.Click
        Dim url As String = "https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donate%40developer%2eexample&lc=US&item_name=Fap%20Tracker&item_number=fm&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted"
        ' Mono cannot shell-execute a URL, so there the page is handed to the desktop's opener.
        If Environment.OSVersion.Platform = PlatformID.Unix Then System.Diagnostics.Process.Start("xdg-open", url) Else System.Diagnostics.Process.Start(url)
        ' Hiding rather than closing leaves the form undisposed, so it can be shown again.
        Me.Hide()
    End Sub

End Class
