''' <summary>
''' Plays a campaign's Flash ad in a dialog. On load the campaign ID is read from the label on
''' EditContent, the matching Campaign row is fetched, and its ad file name and panel A background
''' color are passed to the Shockwave Flash control. Query failures and playback failures are caught
''' in separate blocks and logged through Main.UpdateStatusLog, so the form still opens if either
''' step fails. Closing sets a Cancel result and makes EditContent visible again.
''' </summary>
Public Class CampaignShowSWFVideo

    Dim xCampaignID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    Dim xMapPath As String = Application.StartupPath
    ''' <summary>
    ''' Starts empty, so if no row matches or the query fails, the path built later is only the
    ''' CustomAds folder.
    ''' </summary>
    Dim xAdFileName As String = ""
    Dim xPanelA_BGColor As String = ""
    Dim xPanelB_BGColor As String = ""

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        EditContent.Visible = True
        Me.Close()
    End Sub

    Private Sub CampaignShowSWFVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CInt throws on empty or non-numeric label text, and then ShowSWFVideo is never reached.
        xCampaignID = CInt(EditContent.lblCampaignRowID.Text.ToString)
        ShowSWFVideo()
    End Sub

    Private Sub ShowSWFVideo()
        Try
            ' Get Campaign record
            Dim connectionString As String = My.Settings.ixsaVexConnectionString
            Dim sqlConnection As New SqlClient.SqlConnection(connectionString)
            Dim sqlCommand As String = "SELECT AdFileName, PanelA_BGColor, PanelB_BGColor FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As New SqlClient.SqlDataAdapter(sqlCommand, sqlConnection)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet()
            da.Fill(ds, "daCampaignView")
            Dim icnt As Integer = ds.Tables("daCampaignView").Rows.Count
            ' With no matching row, the file name and the color stay at their empty starting
            ' values.
            If icnt > 0 Then
                'read values to populate form fields
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CStr(ds.Tables("daCampaignView").Rows(0)("AdFileName"))
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor")) Then
                    ' A null color falls back to black, so BGColor is given a real color value.
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = CStr(ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor"))
                End If

            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "CSSV_ShowCampaign0"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Runs even after a failed query, using whatever the fields still hold.
        Try
            Dim fileName As String = xMapPath & "\Manager\CustomAds\" & xAdFileName
            AxShockwaveFlash1.BGColor = xPanelA_BGColor
            ' Stop halts any movie already loaded before Movie is swapped, and Play then starts
            ' the new file.
            AxShockwaveFlash1.Stop()
            AxShockwaveFlash1.Movie = fileName
            AxShockwaveFlash1.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "CSSV_ShowCampaign"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
End Class
