Public Class GetLicense

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        ' Opens the default browser; this notice stays open.
        System.Diagnostics.Process.Start("http://www.signage-vendor.example")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Ends the whole application, not just this borderless notice.
        Application.Exit()
    End Sub

    Private Sub llFeatureList_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llFeatureList.LinkClicked
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "features.htm")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
End Class
