' Plays a campaign's Flash ad in a Shockwave Flash control when the form opens. The load handler
' reads the campaign ID from the setup form's label. ShowSWFVideo then loads the ad file name and
' panel colour from the Campaign table into fields. A second step sets the control's background
' colour and loads the file from the CustomAds folder under the startup path, and each stage logs
' its own exceptions to the main form's status log under a distinct tag.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.IO        'System.IO namespace enables reading and writing to files. 
Imports System.Text      'System.Text namespace enables us to work with different 
Imports System.Math

Public Class PlaylistShowSWFVideo
    Dim xCampaignID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    Dim xMapPath As String = Application.StartupPath
    Dim xAdFileName As String = ""
    Dim xPanelA_BGColor As String = ""
    Dim xPanelB_BGColor As String = ""

    ''' <summary>
    ''' Shows the setup form again before closing this one, returning Cancel.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        PlaylistSetup.Visible = True   'open PlaylistSetup form
        Me.Close()
    End Sub

    Private Sub PlaylistShowSWFVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The text is converted to Integer here, so a non-numeric label throws outside any Try.
        xCampaignID = PlaylistSetup.lblPlaylistCampaignID.Text.ToString()

        ShowSWFVideo()
    End Sub

    Private Sub ShowSWFVideo()

        Try
            'Open the database file for reading
            Dim myConnection As SqlConnection
            Dim dbConnectionString As String = My.Settings.ixsaVexConnectionString
            myConnection = New SqlConnection(dbConnectionString)

            'Read file info into a dataset
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            Dim mySelectQuery As String = "SELECT AdFileName, PanelA_BGColor, PanelB_BGColor FROM Campaign WHERE CampaignID = @CampaignID"
            myAdapter = New SqlDataAdapter(mySelectQuery, myConnection)
            myAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            myDataSet = New DataSet
            myAdapter.Fill(myDataSet, "daPlaylistView")

            Dim xRows As Integer = myDataSet.Tables("daPlaylistView").Rows.Count
            If xRows > 0 Then
                If IsDBNull(myDataSet.Tables("daPlaylistView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = myDataSet.Tables("daPlaylistView").Rows(0).Item("AdFileName")
                End If
            End If

            ' OrElse keeps Rows(0) from being read on an empty table. The black fallback applies
            ' only when the query itself succeeds; if it throws earlier, the colour keeps its
            ' empty default.
            If xRows = 0 OrElse IsDBNull(myDataSet.Tables("daPlaylistView").Rows(0).Item("PanelA_BGColor")) Then
                ' A missing row or null colour falls back to black, matching the form's own background.
                xPanelA_BGColor = "#000000"
            Else
                xPanelA_BGColor = myDataSet.Tables("daPlaylistView").Rows(0).Item("PanelA_BGColor")
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "PSSV_ShowPlaylist0"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            Dim xVideoPath As String = xMapPath & "\Manager\CustomAds\" & xAdFileName

            AxShockwaveFlash1.BGColor = xPanelA_BGColor
            ' The current movie is stopped before Movie is replaced, and Play is called afterwards
            ' so the new file starts.
            AxShockwaveFlash1.Stop()
            AxShockwaveFlash1.Movie = xVideoPath
            AxShockwaveFlash1.Play()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "PSSV_ShowPlaylist"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
