' On load, the form hides all four sets of display controls and reads the account type for
' location 1 from the database. It then picks content or playlist mode from campaign IDs held in
' labels on EditContent and PlaylistSetup, and calls ShowDisplay. Closing cancels the dialog and
' shows again whichever of those two forms matches the mode.
Imports System.Data.SqlClient
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    Private Sub DemoDisplay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' All four groups of Flash, picture, player and browser controls start hidden before
            ' ShowDisplay runs.
            AxShockwaveFlash1.Hide()
            pbShowPlaylistPicture.Hide()
            AxWindowsMediaPlayer1.Hide()
            DisplayBrowser1.Hide()
            AxShockwaveFlash2.Hide()
            pbShowPlaylistPicture2.Hide()
            AxWindowsMediaPlayer2.Hide()
            DisplayBrowser2.Hide()
            AxShockwaveFlash3.Hide()
            pbShowPlaylistPicture3.Hide()
            AxWindowsMediaPlayer3.Hide()
            DisplayBrowser3.Hide()
            AxShockwaveFlash4.Hide()
            pbShowPlaylistPicture4.Hide()
            AxWindowsMediaPlayer4.Hide()
            DisplayBrowser4.Hide()

            'Get AccountType
            Dim connectionString As String = My.Settings.ixsaVexConnectionString
            Dim connection As New SqlConnection(connectionString)
            Dim sqlCommand As String = "SELECT AccountType FROM Location WHERE LocationID = '1'"
            Dim da As New SqlDataAdapter(sqlCommand, connection)
            Dim ds As New DataSet()
            da.Fill(ds, "daDisplayScreen")
            ' If no Location row has ID 1, Rows(0) throws; the catch logs it through
            ' Main.UpdateStatusLog, and xAccountType keeps its prior value.
            xAccountType = ds.Tables("daDisplayScreen").Rows(0)("AccountType")
            ds.Clear()
            ds.Dispose()
            connection.Close()
        Catch ex As Exception
            xFunctionName = "DemoDisplay_Load1"
            xValue = ("Error: " & ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        Try
            ' A blank or non-numeric label makes CInt throw; the message goes only to the console,
            ' and xCampaignID keeps its prior value.
            xCampaignID = CInt(EditContent.lblCampaignRowID.Text.ToString)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Try
            xPlaylistCampaignID = CInt(PlaylistSetup.lblPlaylistCampaignID.Text.ToString)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        If xCampaignID > 0 Then
            IsContent = True
            IsPlaylist = False
        End If
        ' This check runs second, so playlist mode wins when both IDs are positive: content 5 and
        ' playlist 9 give playlist mode with xCampaignID 9. If neither ID is positive, both flags
        ' keep their earlier values.
        If xPlaylistCampaignID > 0 Then
            IsContent = False
            IsPlaylist = True
            xCampaignID = xPlaylistCampaignID
        End If


        ShowDisplay()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' If neither flag is set, neither form is made visible again.
        If IsContent = True Then
            EditContent.Visible = True
        End If
        If IsPlaylist = True Then
            PlaylistSetup.Visible = True
        End If
        Me.Close()
    End Sub

End Class
