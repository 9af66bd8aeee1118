Public Class GetLicense

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        ' Opens the default browser; this notice stays open, also when no browser opens the page.
        Try
            System.Diagnostics.Process.Start("http://www.signage-vendor.example")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes this modal notice; Main.ShowApplicationClosing then ends the whole application.
        Me.Close()
    End Sub

    Private Sub llFeatureList_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llFeatureList.LinkClicked
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "features.htm")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
End Class
