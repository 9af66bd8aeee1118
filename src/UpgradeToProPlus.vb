''' <summary>
''' Offers an upgrade: on load it reads this system's unique location ID from the Location row with
''' ID 1. The purchase button opens the upgrade web page in the browser and passes that ID as the LK
''' query value.
''' </summary>
Public Class UpgradeToProPlus
    Dim xLocUniqueID As String
    Private Sub UpgradeToProPlus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        'Get the License Key for this Store Location
        Try
            Dim dbConnString As String = My.Settings.ixsaVexConnectionString
            Dim dbConn As New SqlClient.SqlConnection(dbConnString)

            'Read the unique ID of this location
            Dim cmdInfo As String = "SELECT LocUniqueID FROM Location WHERE LocationID = '1'"
            Dim myAdapter As New SqlClient.SqlDataAdapter(cmdInfo, dbConn)
            Dim ds As New DataSet
            myAdapter.Fill(ds, "daLocation")

            'Keep the Unique Id key for this system.
            If IsDBNull(ds.Tables("daLocation").Rows(0).Item("LocUniqueID")) Then
                xLocUniqueID = ""
            Else
                ' If the query fails, the message goes only to the console and xLocUniqueID stays
                ' Nothing, which concatenates as an empty LK value in btnPurchase_Click.
                xLocUniqueID = ds.Tables("daLocation").Rows(0).Item("LocUniqueID")
            End If

        Catch ex As Exception
            'Error connecting to database.
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        Main.CloseAll()
        ' Main.CloseAll runs first. Process.Start hands the URL to the default browser.
        System.Diagnostics.Process.Start("http://www.signage-upgrades.example/Remote-Service/Upgrade.aspx?LK=" & xLocUniqueID)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
