Public Class GetLicense

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        ' Opens the default browser; this notice stays open.
        System.Diagnostics.Process.Start("http://www.signage-vendor.example")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Ends the whole application, not just this borderless notice.
        Application.Exit()
    End Sub
End Class
