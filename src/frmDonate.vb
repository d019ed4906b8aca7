Public Class frmDonate

    Private Sub picDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDonate.Click
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donate%40developer%2eexample&lc=US&item_name=Fap%20Tracker&item_number=fm&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted")
        ' Hiding rather than closing leaves the form undisposed, so it can be shown again.
        Me.Hide()
    End Sub

End Class
