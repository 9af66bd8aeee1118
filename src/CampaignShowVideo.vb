''' <summary>
''' Plays a campaign's video ad in a dialog with the Windows Media Player control. Load reads the
''' campaign ID from the label on EditContent. ShowVideo then fetches that campaign's ad file name
''' from the Campaign table and hands the file in the startup folder's Manager\CustomAds directory
''' to the player. Query errors and playback errors are caught separately and logged through
''' Main.UpdateStatusLog.
''' </summary>
Public Class CampaignShowVideo

    Dim xCampaignID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    Dim xMapPath As String = Application.StartupPath
    Dim xAdFileName As String = ""

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        EditContent.Visible = True
        Me.Close()
    End Sub

    Private Sub CampaignShowVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CInt throws on empty or non-numeric label text, and then ShowVideo is never called.
        xCampaignID = CInt(EditContent.lblCampaignRowID.Text.ToString)
        ShowVideo()
    End Sub

    Private Sub ShowVideo()
        Try
            ' Get Campaign record
            Dim connectionString As String = My.Settings.ixsaVexConnectionString
            Dim sqlConnection As New SqlClient.SqlConnection(connectionString)
            Dim sqlCommand As String = "SELECT AdFileName FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As New SqlClient.SqlDataAdapter(sqlCommand, sqlConnection)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet()
            da.Fill(ds, "daCampaignView")
            Dim icnt As Integer = ds.Tables("daCampaignView").Rows.Count
            ' With no matching row, xAdFileName stays empty and the player is given only the
            ' folder path.
            If icnt > 0 Then
                'read values to populate form fields
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CStr(ds.Tables("daCampaignView").Rows(0)("AdFileName"))
                End If

            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "CSP_ShowCampaign0"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Runs even after a failed query, with the file name left at its last value.
        Try
            Dim fileName As String = xMapPath & "\Manager\CustomAds\" & xAdFileName
            ' The UI is hidden and the video is stretched before URL is assigned, so these
            ' settings are in place when the file loads.
            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.URL = fileName

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "CSP_ShowCampaign"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
End Class
