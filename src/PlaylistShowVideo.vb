' Plays a campaign's video ad in an embedded Windows Media Player when the form opens. The load
' handler reads the campaign ID from the setup form's label. ShowVideo then reads only the ad file
' name from the Campaign table and points the player at that file in the CustomAds folder under
' the startup path, with its controls hidden and the picture stretched to fit.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.IO        'System.IO namespace enables reading and writing to files. 
Imports System.Text      'System.Text namespace enables us to work with different 
Imports System.Math

Public Class PlaylistShowVideo
    Dim xCampaignID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    Dim xMapPath As String = Application.StartupPath
    Dim xAdFileName As String = ""

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        PlaylistSetup.Visible = True
        Me.Close()
    End Sub

    Private Sub PlaylistShowVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label text is converted to Integer here, so non-numeric text throws outside any Try.
        xCampaignID = PlaylistSetup.lblPlaylistCampaignID.Text.ToString()

        ShowVideo()
    End Sub

    Private Sub ShowVideo()

        Try
            'Open the database file for reading
            Dim myConnection As SqlConnection
            Dim dbConnectionString As String = My.Settings.ixsaVexConnectionString
            myConnection = New SqlConnection(dbConnectionString)

            'Read file info into a dataset
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            Dim mySelectQuery As String = "SELECT AdFileName FROM Campaign WHERE CampaignID = @CampaignID"
            myAdapter = New SqlDataAdapter(mySelectQuery, myConnection)
            myAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            myDataSet = New DataSet
            myAdapter.Fill(myDataSet, "daPlaylistView")

            Dim xRows As Integer = myDataSet.Tables("daPlaylistView").Rows.Count
            ' With no matching row the file name stays empty, so the player is given the CustomAds
            ' folder path itself.
            If xRows > 0 Then
                If IsDBNull(myDataSet.Tables("daPlaylistView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = myDataSet.Tables("daPlaylistView").Rows(0).Item("AdFileName")
                End If
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' These log tags are the same strings the picture form uses, so status log entries
            ' from the two forms share names.
            xFunctionName = "PSP_ShowPlaylist0"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            Dim xVideoPath As String = xMapPath & "\Manager\CustomAds\" & xAdFileName

            ' These options are set before URL, so the player's mode and scaling are already in
            ' place when the file is loaded.
            AxWindowsMediaPlayer1.uiMode = "none" 'set initilaly to none, set to full to activate
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.URL = xVideoPath
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "PSP_ShowPlaylist"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
