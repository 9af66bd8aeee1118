''' <summary>
''' Shown modal when the monthly plan has expired. Both buttons close it, and Main.ShowRenewMonthlyPlan
''' then ends the whole application.
''' </summary>
Public Class RenewMonthlyPlan

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        ' Launch the website and log user in
        Try
            System.Diagnostics.Process.Start("http://www.signage-portal.example/Remote-Service/Login.aspx")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
