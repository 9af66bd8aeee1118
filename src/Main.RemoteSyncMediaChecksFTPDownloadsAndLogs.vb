Imports System.Data.SqlClient

''' <summary>
''' The rest of the remote sync that GetUpdates and GetStartupUpdates (Main.ShowFormsStatusLogAndGetUpdates.vb) call: the pulled
''' tables, the entry points, the media families, the clean-up of old batches, the news and weather
''' feeds and the upload of the logs. The members of a family differ only in the column, folder
''' and ad type they work on, so each one hands these to a shared routine below it.
''' </summary>
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fill targets of the central pulls (Get_LocationDetails_Data, Get_CampaignDetails, Get_AdSpreadDetails_Data and Get_WeatherData), one per thread like condbixsaVex.
    ''' Each pull fills a new table, so a failed pass leaves no rows behind for the next one.
    ''' </summary>
    <ThreadStatic()> Shared dtLocationDetails As DataTable
    <ThreadStatic()> Shared dtCampaignDetails As DataTable
    <ThreadStatic()> Shared dtAdSpreadDetails As DataTable
    <ThreadStatic()> Shared dtWeatherDataDetails As DataTable

    ''' <summary>
    ''' Location settings that Get_LocationDetails_Data reads and hands on to UpdateLocationDetails.
    ''' </summary>
    Dim xHomePage As String
    Dim xShowBanner As Boolean
    Dim xShowFeed As Boolean
    Dim xTransitionType As Integer

#Region "Entry points"

    ''' <summary>
    ''' UpdateSyncTimer_Tick runs this on a thread of its own; the menu and the toolbar call it too.
    ''' </summary>
    Private Sub GetRemoteUpdates()
        GetUpdates()
    End Sub

    ''' <summary>
    ''' Pulls the central settings of the registered local locations (LocUniqueID of 10 or more
    ''' characters) through Get_LocationDetails_Data: 0 pulls every location, any other number only
    ''' the location with that LocationID.
    ''' </summary>
    Public Sub Get_LocationDetails(ByVal xLocationNumber As Integer)
        Try
            Dim xSQL As String = "SELECT LocationID, LocUniqueID FROM Location WHERE Len(LocUniqueID) > 9"
            If xLocationNumber > 0 Then xSQL = xSQL & " AND LocationID = @LocationID"
            Dim myAdapter As New SqlDataAdapter(xSQL, My.Settings.ixsaVexConnectionString)
            myAdapter.SelectCommand.Parameters.AddWithValue("@LocationID", xLocationNumber)
            Dim myTable As New DataTable
            myAdapter.Fill(myTable)
            For Each xRow As DataRow In myTable.Rows
                Get_LocationDetails_Data(CInt(xRow("LocationID")), CStr(xRow("LocUniqueID")))
            Next
        Catch ex As Exception
            xFunctionName = "Error: Get_LocationDetails"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Sets xUpdateAvailable when the central Location row of a registered local location has
    ''' UpdateAvailable set. Get_LocationDetails, which runs next, reads the flag again with the
    ''' row's other settings.
    ''' </summary>
    Private Sub IsUpdateAvailable()
        Try
            For Each xKey As String In Get_RegisteredLocations()
                Dim myAdapter As New SqlDataAdapter("SELECT UpdateAvailable FROM Location WHERE LocUniqueID = @LocUniqueID AND UpdateAvailable = 1", My.Settings.RemoteServiceConnectionString)
                myAdapter.SelectCommand.Parameters.AddWithValue("@LocUniqueID", xKey)
                Dim myTable As New DataTable
                myAdapter.Fill(myTable)
                If myTable.Rows.Count > 0 Then xUpdateAvailable = True
            Next
        Catch ex As Exception
            xFunctionName = "Error: IsUpdateAvailable"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the central UpdateAvailable flag of the registered local locations once their update
    ''' has been applied, so the next timer pass does not pull the same content again.
    ''' </summary>
    Private Sub SetUpdateDone()
        Try
            Dim myConnection As New SqlConnection(My.Settings.RemoteServiceConnectionString)
            For Each xKey As String In Get_RegisteredLocations()
                Dim myCommand As New SqlCommand("UPDATE Location SET UpdateAvailable = 0 WHERE LocUniqueID = @LocUniqueID", myConnection)
                myCommand.Parameters.AddWithValue("@LocUniqueID", xKey)
                myConnection.Open()
                myCommand.ExecuteNonQuery()
                myConnection.Close()
            Next
            xFunctionName = "Set Update Done"
            xValue = "Done"
            UpdateStatusLog(xFunctionName, xValue)
        Catch ex As Exception
            xFunctionName = "Error: SetUpdateDone"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' The LocUniqueIDs of the local locations that are registered (10 or more characters).
    ''' </summary>
    Private Function Get_RegisteredLocations() As List(Of String)
        Dim xKeys As New List(Of String)
        Dim myAdapter As New SqlDataAdapter("SELECT LocUniqueID FROM Location WHERE Len(LocUniqueID) > 9", My.Settings.ixsaVexConnectionString)
        Dim myTable As New DataTable
        myAdapter.Fill(myTable)
        For Each xRow As DataRow In myTable.Rows
            xKeys.Add(CStr(xRow("LocUniqueID")))
        Next
        Return xKeys
    End Function

#End Region

#Region "Old batches"

    Private Sub DeleteOldCampaignRecords()
        DeleteOldRecords("Campaign")
    End Sub

    Private Sub DeleteOldAdSpreadRecords()
        DeleteOldRecords("AdSpread")
    End Sub

    ''' <summary>
    ''' Keeps only the newest batch (the highest UpdateRef) of a table that Get_CampaignDetails or
    ''' Get_AdSpreadDetails has just filled, as DeleteOldHoroscopeData does for HoroscopeData. When
    ''' the pull failed, the newest batch is the one already there, and nothing is deleted.
    ''' </summary>
    Private Sub DeleteOldRecords(ByVal xTable As String)
        Try
            Dim myConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim myAdapter As New SqlDataAdapter("SELECT TOP 1 UpdateRef FROM " & xTable & " WHERE UpdateRef IS NOT NULL ORDER BY UpdateRef DESC", myConnection)
            Dim myTable As New DataTable
            myAdapter.Fill(myTable)
            If myTable.Rows.Count = 0 Then Exit Sub
            Dim myCommand As New SqlCommand("Delete FROM " & xTable & " WHERE UpdateRef <> @UpdateRef", myConnection)
            myCommand.Parameters.AddWithValue("@UpdateRef", CInt(myTable.Rows(0)("UpdateRef")))
            Console.WriteLine(myCommand.CommandText)
            myConnection.Open()
            myCommand.ExecuteNonQuery()
            myConnection.Close()
        Catch ex As Exception
            xFunctionName = "Error: DeleteOld" & xTable & "Records"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

#End Region

#Region "Media on the local drive"

    Private Sub Update_AdOnLocalDrive()
        Update_AdOnLocalDriveSlot("")
    End Sub

    Private Sub Update_AdOnLocalDrive2()
        Update_AdOnLocalDriveSlot("2")
    End Sub

    Private Sub Update_AdOnLocalDrive3()
        Update_AdOnLocalDriveSlot("3")
    End Sub

    Private Sub Update_AdOnLocalDrive4()
        Update_AdOnLocalDriveSlot("4")
    End Sub

    ''' <summary>
    ''' Each campaign whose AdOnLocalDrive of the slot is 'No' becomes 'Yes' when its ad file is
    ''' already here: Template, News, Weather and Horoscope ads in Manager\Flash, Custom ads in
    ''' Manager\CustomAds. Other ads (URL) and empty slots have no file to wait for.
    ''' </summary>
    Private Sub Update_AdOnLocalDriveSlot(ByVal xSlot As String)
        Try
            Dim myConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim myAdapter As New SqlDataAdapter("SELECT CampaignID, AdType" & xSlot & ", AdFileName" & xSlot & " FROM Campaign WHERE AdOnLocalDrive" & xSlot & " = 'No'", myConnection)
            Dim myTable As New DataTable
            myAdapter.Fill(myTable)
            For Each xRow As DataRow In myTable.Rows
                Dim xType As String = If(IsDBNull(xRow("AdType" & xSlot)), "", CStr(xRow("AdType" & xSlot)))
                Dim xFile As String = If(IsDBNull(xRow("AdFileName" & xSlot)), "", CStr(xRow("AdFileName" & xSlot)))
                Dim xFolder As String = ""
                If xType = "Template" Or xType = "News" Or xType = "Weather" Or xType = "Horoscope" Then xFolder = "Flash"
                If xType = "Custom" Then xFolder = "CustomAds"
                If xFolder = "" OrElse xFile = "" OrElse My.Computer.FileSystem.FileExists(xMapPath & "\Manager\" & xFolder & "\" & xFile) Then
                    SetCampaignFlag("AdOnLocalDrive" & xSlot, xRow("CampaignID"), myConnection)
                End If
            Next
        Catch ex As Exception
            xFunctionName = "Error: Update_AdOnLocalDrive" & xSlot
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Private Sub Check_Image1Available()
        Check_FileAvailable("Image1", "Images")
    End Sub

    Private Sub Check_Image2Available()
        Check_FileAvailable("Image2", "Images")
    End Sub

    Private Sub Check_Image3Available()
        Check_FileAvailable("Image3", "Images")
    End Sub

    Private Sub Check_Image4Available()
        Check_FileAvailable("Image4", "Images")
    End Sub

    Private Sub Check_Image5Available()
        Check_FileAvailable("Image5", "Images")
    End Sub

    Private Sub Check_Image6Available()
        Check_FileAvailable("Image6", "Images")
    End Sub

    Private Sub Check_Image7Available()
        Check_FileAvailable("Image7", "Images")
    End Sub

    Private Sub Check_Image3_9Available()
        Check_FileAvailable("Image3_9", "Images")
    End Sub

    Private Sub Check_Image3_10Available()
        Check_FileAvailable("Image3_10", "Images")
    End Sub

    Private Sub Check_Image4_1Available()
        Check_FileAvailable("Image4_1", "Images")
    End Sub

    Private Sub Check_Image4_2Available()
        Check_FileAvailable("Image4_2", "Images")
    End Sub

    Private Sub Check_Image4_3Available()
        Check_FileAvailable("Image4_3", "Images")
    End Sub

    Private Sub Check_Image4_4Available()
        Check_FileAvailable("Image4_4", "Images")
    End Sub

    Private Sub Check_Image4_5Available()
        Check_FileAvailable("Image4_5", "Images")
    End Sub

    Private Sub Check_Image4_6Available()
        Check_FileAvailable("Image4_6", "Images")
    End Sub

    Private Sub Check_Image4_7Available()
        Check_FileAvailable("Image4_7", "Images")
    End Sub

    Private Sub Check_Image4_8Available()
        Check_FileAvailable("Image4_8", "Images")
    End Sub

    Private Sub Check_Image4_9Available()
        Check_FileAvailable("Image4_9", "Images")
    End Sub

    Private Sub Check_Image4_10Available()
        Check_FileAvailable("Image4_10", "Images")
    End Sub

    Private Sub Check_Logo3Available()
        Check_FileAvailable("Logo3", "Images", "AdType3")
    End Sub

    Private Sub Check_Logo4Available()
        Check_FileAvailable("Logo4", "Images", "AdType4")
    End Sub

    Private Sub Check_GraphicAvailable()
        Check_FileAvailable("Graphic", "Images", "AdType")
    End Sub

    Private Sub Check_Graphic2Available()
        Check_FileAvailable("Graphic2", "Images", "AdType2")
    End Sub

    Private Sub Check_Graphic3Available()
        Check_FileAvailable("Graphic3", "Images", "AdType3")
    End Sub

    Private Sub Check_Graphic4Available()
        Check_FileAvailable("Graphic4", "Images", "AdType4")
    End Sub

    Private Sub Check_Audio1Available()
        Check_FileAvailable("Audio1", "Audio", "AdType")
    End Sub

    Private Sub Check_Audio2Available()
        Check_FileAvailable("Audio2", "Audio", "AdType2")
    End Sub

    Private Sub Check_Audio3Available()
        Check_FileAvailable("Audio3", "Audio", "AdType3")
    End Sub

    Private Sub Check_Audio4Available()
        Check_FileAvailable("Audio4", "Audio", "AdType4")
    End Sub

    ''' <summary>
    ''' The steps of Check_Image8Available and Check_LogoAvailable for any media column: each
    ''' campaign whose xColumn & "Available" is 'No' becomes 'Yes' when the file is under
    ''' xMapPath\Manager\xFolder or the slot is empty. Given xAdTypeColumn, only a Template ad needs
    ''' the file; any other ad type is marked available.
    ''' </summary>
    Private Sub Check_FileAvailable(ByVal xColumn As String, ByVal xFolder As String, Optional ByVal xAdTypeColumn As String = "")
        Try
            Dim myConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim myAdapter As New SqlDataAdapter("SELECT * FROM Campaign WHERE " & xColumn & "Available = 'No'", myConnection)
            Dim myTable As New DataTable
            myAdapter.Fill(myTable)
            For Each xRow As DataRow In myTable.Rows
                Console.WriteLine("===Check " & xColumn & "Available=== CampaignID: " & xRow("CampaignID"))
                Dim xFile As String = If(IsDBNull(xRow(xColumn)), "", CStr(xRow(xColumn)))
                If xAdTypeColumn <> "" AndAlso (IsDBNull(xRow(xAdTypeColumn)) OrElse CStr(xRow(xAdTypeColumn)) <> "Template") Then xFile = ""
                If xFile = "" OrElse My.Computer.FileSystem.FileExists(xMapPath & "\Manager\" & xFolder & "\" & xFile) Then
                    SetCampaignFlag(xColumn & "Available", xRow("CampaignID"), myConnection)
                End If
            Next
        Catch ex As Exception
            xFunctionName = "Error: Update_" & xColumn & "Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Sets one Yes/No flag column of a campaign to 'Yes'.
    ''' </summary>
    Private Sub SetCampaignFlag(ByVal xFlagColumn As String, ByVal xCampaignID As Object, ByVal myConnection As SqlConnection)
        Dim myCommand As New SqlCommand("UPDATE Campaign SET " & xFlagColumn & " = @Available WHERE CampaignID = @CampaignID", myConnection)
        myCommand.Parameters.AddWithValue("@Available", "Yes")
        myCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
        Console.WriteLine(myCommand.CommandText)
        myConnection.Open()
        Try
            myCommand.ExecuteNonQuery()
        Finally
            myConnection.Close()
        End Try
    End Sub

#End Region

#Region "FTP downloads"

    Private Sub FTPDownloadTemplate()
        FTPDownloadAd("", False)
    End Sub

    Private Sub FTPDownloadTemplate2()
        FTPDownloadAd("2", False)
    End Sub

    Private Sub FTPDownloadCustomAds()
        FTPDownloadAd("", True)
    End Sub

    Private Sub FTPDownloadCustomAd2()
        FTPDownloadAd("2", True)
    End Sub

    Private Sub FTPDownloadCustomAd3()
        FTPDownloadAd("3", True)
    End Sub

    Private Sub FTPDownloadCustomAd4()
        FTPDownloadAd("4", True)
    End Sub

    Private Sub FTPDownloadLogo2()
        FTPDownloadFile("Logo2", "AdType2", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadLogo3()
        FTPDownloadFile("Logo3", "AdType3", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadLogo4()
        FTPDownloadFile("Logo4", "AdType4", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadGraphic()
        FTPDownloadFile("Graphic", "AdType", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadGraphic2()
        FTPDownloadFile("Graphic2", "AdType2", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadGraphic3()
        FTPDownloadFile("Graphic3", "AdType3", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadGraphic4()
        FTPDownloadFile("Graphic4", "AdType4", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadAudio1()
        FTPDownloadFile("Audio1", "AdType", "Audio", "Audio")
    End Sub

    Private Sub FTPDownloadAudio2()
        FTPDownloadFile("Audio2", "AdType2", "Audio", "Audio")
    End Sub

    Private Sub FTPDownloadAudio3()
        FTPDownloadFile("Audio3", "AdType3", "Audio", "Audio")
    End Sub

    Private Sub FTPDownloadImage1()
        FTPDownloadFile("Image1", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2()
        FTPDownloadFile("Image2", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3()
        FTPDownloadFile("Image3", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4()
        FTPDownloadFile("Image4", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage5()
        FTPDownloadFile("Image5", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage6()
        FTPDownloadFile("Image6", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage7()
        FTPDownloadFile("Image7", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage8()
        FTPDownloadFile("Image8", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage9()
        FTPDownloadFile("Image9", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage10()
        FTPDownloadFile("Image10", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_1()
        FTPDownloadFile("Image2_1", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_2()
        FTPDownloadFile("Image2_2", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_3()
        FTPDownloadFile("Image2_3", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_4()
        FTPDownloadFile("Image2_4", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_5()
        FTPDownloadFile("Image2_5", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_6()
        FTPDownloadFile("Image2_6", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_7()
        FTPDownloadFile("Image2_7", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_8()
        FTPDownloadFile("Image2_8", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_9()
        FTPDownloadFile("Image2_9", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage2_10()
        FTPDownloadFile("Image2_10", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_1()
        FTPDownloadFile("Image3_1", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_2()
        FTPDownloadFile("Image3_2", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_3()
        FTPDownloadFile("Image3_3", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_4()
        FTPDownloadFile("Image3_4", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_5()
        FTPDownloadFile("Image3_5", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_6()
        FTPDownloadFile("Image3_6", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_7()
        FTPDownloadFile("Image3_7", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_8()
        FTPDownloadFile("Image3_8", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_9()
        FTPDownloadFile("Image3_9", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage3_10()
        FTPDownloadFile("Image3_10", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_1()
        FTPDownloadFile("Image4_1", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_2()
        FTPDownloadFile("Image4_2", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_3()
        FTPDownloadFile("Image4_3", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_4()
        FTPDownloadFile("Image4_4", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_5()
        FTPDownloadFile("Image4_5", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_6()
        FTPDownloadFile("Image4_6", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_7()
        FTPDownloadFile("Image4_7", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_8()
        FTPDownloadFile("Image4_8", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_9()
        FTPDownloadFile("Image4_9", "", "Logos", "Images")
    End Sub

    Private Sub FTPDownloadImage4_10()
        FTPDownloadFile("Image4_10", "", "Logos", "Images")
    End Sub

    ''' <summary>
    ''' The steps of FTPDownloadTemplate3/4 for the ad file of a slot. For a template (xCustom
    ''' False), each campaign whose AdOnLocalDrive of the slot is 'No' and whose ad is a Template,
    ''' News, Weather or Horoscope ad gets Flash/AdFileName into Manager\Flash; a News ad also gets
    ''' its H and V variants and a Horoscope ad the shared astrology movie. For a custom ad (xCustom
    ''' True) the same happens for Custom ads, into Manager\CustomAds; the code names no remote
    ''' folder for them, so they come from Flash/ as the other ad files do. The flag becomes 'Yes'
    ''' once the ad file has arrived; a failed transfer leaves it 'No' for the next pass.
    ''' </summary>
    Private Sub FTPDownloadAd(ByVal xSlot As String, ByVal xCustom As Boolean)
        Dim xName As String = "FTPDownloadTemplate" & xSlot
        If xCustom Then xName = If(xSlot = "", "FTPDownloadCustomAds", "FTPDownloadCustomAd" & xSlot)
        Try
            Dim myConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim xTypes As String = "'Template', N'News', N'Weather', N'Horoscope'"
            If xCustom Then xTypes = "'Custom'"
            Dim myAdapter As New SqlDataAdapter("SELECT CampaignID, AdType" & xSlot & ", AdFileName" & xSlot & " FROM Campaign WHERE AdOnLocalDrive" & xSlot & " = 'No' AND AdType" & xSlot & " IN (" & xTypes & ") ORDER BY CampaignID", myConnection)
            Dim myTable As New DataTable
            myAdapter.Fill(myTable)
            Dim xFolder As String = If(xCustom, "\Manager\CustomAds\", "\Manager\Flash\")
            For Each xRow As DataRow In myTable.Rows
                Dim xType As String = CStr(xRow("AdType" & xSlot))
                Dim xFile As String = If(IsDBNull(xRow("AdFileName" & xSlot)), "", CStr(xRow("AdFileName" & xSlot)))
                StatusLabel.Text = "Downloading " & If(xCustom, "Custom Ad ", "Template ") & xSlot & ": " & xFile
                If Len(xFile) > 4 Then
                    If FTPGetFile("Flash/" & xFile, xMapPath & xFolder & xFile, xName & "-1", False) Then
                        xFunctionName = Trim(If(xCustom, "Get Custom Ad ", "Get Template ") & xSlot)
                        xValue = "Done: " & xFile
                        UpdateStatusLog(xFunctionName, xValue)
                        SetCampaignFlag("AdOnLocalDrive" & xSlot, xRow("CampaignID"), myConnection)
                    End If
                    If xType = "News" Then
                        FTPGetFile("Flash/" & Replace(xFile, "P.swf", "H.swf"), xMapPath & xFolder & Replace(xFile, "P.swf", "H.swf"), xName & "-H", False)
                        FTPGetFile("Flash/" & Replace(xFile, "P.swf", "V.swf"), xMapPath & xFolder & Replace(xFile, "P.swf", "V.swf"), xName & "-V", False)
                    End If
                    If xType = "Horoscope" Then
                        FTPGetFile("Flash/12_Product_1001_Astrology_Purple_FU.swf", xMapPath & xFolder & "12_Product_1001_Astrology_Purple_FU.swf", xName & "-HR", False)
                    End If
                End If
                Ftp1.Close()
            Next
        Catch ex As Exception
            xFunctionName = "Error: " & xName & "-2"
            xValue = "Exception: " & ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' The steps of FTPDownloadLogo and FTPDownloadAudio4 for any media column: each campaign whose
    ''' xColumn & "Available" is 'No' (and, given xAdTypeColumn, whose ad is a Template) gets
    ''' xRemoteFolder/file into xMapPath\Manager\xFolder, and the flag becomes 'Yes'. Names of four
    ''' characters or fewer are skipped and stay 'No'. Images and graphics come from Logos/, the one
    ''' remote folder of pictures the code names.
    ''' </summary>
    Private Sub FTPDownloadFile(ByVal xColumn As String, ByVal xAdTypeColumn As String, ByVal xRemoteFolder As String, ByVal xFolder As String)
        Try
            Dim myConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim xSQL As String = "SELECT * FROM Campaign WHERE " & xColumn & "Available = 'No'"
            If xAdTypeColumn <> "" Then xSQL = xSQL & " AND " & xAdTypeColumn & " = 'Template'"
            Dim myAdapter As New SqlDataAdapter(xSQL & " ORDER BY CampaignID", myConnection)
            Dim myTable As New DataTable
            myAdapter.Fill(myTable)
            For Each xRow As DataRow In myTable.Rows
                Dim xFile As String = If(IsDBNull(xRow(xColumn)), "", CStr(xRow(xColumn)))
                StatusLabel.Text = "Downloading " & xColumn & ": " & xFile
                If Len(xFile) > 4 Then
                    If FTPGetFile(xRemoteFolder & "/" & xFile, xMapPath & "\Manager\" & xFolder & "\" & xFile, "FTPDownload" & xColumn & "-1", xFolder = "Audio") Then
                        xFunctionName = "Get " & xColumn
                        xValue = "Done: " & xFile
                        UpdateStatusLog(xFunctionName, xValue)
                        SetCampaignFlag(xColumn & "Available", xRow("CampaignID"), myConnection)
                    End If
                End If
                Ftp1.Close()
            Next
        Catch ex As Exception
            xFunctionName = "Error: FTPDownload" & xColumn & "-2"
            xValue = "Exception: " & ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' One transfer from the FTP server (the audio server for audio files, as FTPDownloadAudio4).
    ''' A failure is logged under xErrorName and returns False.
    ''' </summary>
    Private Function FTPGetFile(ByVal xRemoteFile As String, ByVal xLocalFile As String, ByVal xErrorName As String, ByVal xAudio As Boolean) As Boolean
        If xAudio Then
            Ftp1.Server = My.Settings.AudioFtpServer
            Ftp1.Username = My.Settings.AudioFtpUser
            Ftp1.Password = My.Settings.AudioFtpPassword
        Else
            Ftp1.Server = My.Settings.FtpServer
            Ftp1.Username = My.Settings.FtpUser
            Ftp1.Password = My.Settings.FtpPassword
        End If
        Console.WriteLine("Attempting to get file " & xRemoteFile)
        Try
            Ftp1.Get(xRemoteFile, xLocalFile)
            Console.WriteLine("Successfully retrieved file " & xRemoteFile)
            Return True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "Error: " & xErrorName
            xValue = "Exception: " & ex.Message
            UpdateStatusLog(xFunctionName, xValue)
            Return False
        End Try
    End Function

#End Region

#Region "News and weather"

    ''' <summary>
    ''' The work of CustomAndRSSTimer: the custom messages of an active remote location, then the
    ''' news items of the RSS channels.
    ''' </summary>
    Private Sub Get_CustomMessage_And_RSS()
        If xRemoteService = True And xIsActive = True Then Get_CustomMessage()
        Get_RSS_News_Items()
    End Sub

    ''' <summary>
    ''' Pulls the weather of every zip code the campaigns show (Campaign.WeatherZipCode1-4) through
    ''' Get_WeatherData, as Check_Get_Horoscope_Data does for the horoscopes.
    ''' </summary>
    Private Sub Check_Get_Weather_Data()
        If xIsActive = False Or xShowWeather = False Then Exit Sub
        For Each xZip As String In Get_CampaignValues("WeatherZipCode")
            Get_WeatherData(xZip)
        Next
        xFunctionName = "Check Get WeatherData"
        xValue = "Done"
        UpdateStatusLog(xFunctionName, xValue)
    End Sub

    ''' <summary>
    ''' Pulls the news of every category the campaigns show (Campaign.NewsCategory1-4) from the
    ''' central NewsData into the local NewsData that the players read. A category whose pull
    ''' returns rows has its local rows replaced; one that returns none keeps them.
    ''' </summary>
    Private Sub Check_Get_News_Data()
        If xIsActive = False Or xShowNews = False Then Exit Sub
        Dim xColumns() As String = {"Title", "Description", "Image", "ImageType", "Category"}
        For Each xCategory As String In Get_CampaignValues("NewsCategory")
            Try
                StatusLabel.Text = "Updating LIVE News"
                Dim myAdapter As New SqlDataAdapter("SELECT Title, Description, Image, ImageType, Category FROM NewsData WHERE Category = @Category", My.Settings.RemoteServiceConnectionString)
                myAdapter.SelectCommand.Parameters.AddWithValue("@Category", xCategory)
                Dim myTable As New DataTable
                myAdapter.Fill(myTable)
                If myTable.Rows.Count > 0 Then
                    Dim myConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
                    myConnection.Open()
                    Try
                        Dim cmdDelete As New SqlCommand("Delete FROM NewsData WHERE Category = @Category", myConnection)
                        cmdDelete.Parameters.AddWithValue("@Category", xCategory)
                        cmdDelete.ExecuteNonQuery()
                        For Each xRow As DataRow In myTable.Rows
                            Dim cmdInsert As New SqlCommand("INSERT INTO NewsData (Title, Description, Image, ImageType, Category) VALUES (@Title, @Description, @Image, @ImageType, @Category)", myConnection)
                            For Each xColumn As String In xColumns
                                cmdInsert.Parameters.AddWithValue("@" & xColumn, xRow(xColumn))
                            Next
                            cmdInsert.ExecuteNonQuery()
                        Next
                    Finally
                        myConnection.Close()
                    End Try
                End If
                xFunctionName = "Get News"
                xValue = "Done: " & xCategory & " " & myTable.Rows.Count & " Items"
                UpdateStatusLog(xFunctionName, xValue)
            Catch ex As Exception
                xFunctionName = "Error: Check_Get_News_Data"
                xValue = "Exception: " & ex.Message
                Console.WriteLine(xValue)
                UpdateStatusLog(xFunctionName, xValue)
            End Try
        Next
        StatusLabel.Text = ""
    End Sub

    ''' <summary>
    ''' The distinct non-empty values of the columns xColumn & "1" to xColumn & "4" of the local
    ''' campaigns.
    ''' </summary>
    Private Function Get_CampaignValues(ByVal xColumn As String) As List(Of String)
        Dim xValues As New List(Of String)
        Try
            Dim myAdapter As New SqlDataAdapter("SELECT " & xColumn & "1, " & xColumn & "2, " & xColumn & "3, " & xColumn & "4 FROM Campaign", My.Settings.ixsaVexConnectionString)
            Dim myTable As New DataTable
            myAdapter.Fill(myTable)
            For Each xRow As DataRow In myTable.Rows
                For Each xItem As Object In xRow.ItemArray
                    If Not IsDBNull(xItem) AndAlso Trim(CStr(xItem)) <> "" AndAlso Not xValues.Contains(Trim(CStr(xItem))) Then xValues.Add(Trim(CStr(xItem)))
                Next
            Next
        Catch ex As Exception
            xFunctionName = "Error: Get_Campaign" & xColumn
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
        Return xValues
    End Function

#End Region

#Region "Logs to the central server"

    Private Sub TransmitDisplayLogs()
        TransmitLogRows("DisplayLogs", "LogDate, LogTime, LocationName, LocationID, CampaignName, Duration", 1)
    End Sub

    Private Sub TransmitDisplayLogs2()
        TransmitLogRows("DisplayLogs", "LogDate, LogTime, LocationName, LocationID, CampaignName, Duration", 2)
    End Sub

    Private Sub TransmitStatusLogs()
        TransmitLogRows("Logs", "LogDate, LogTime, FunctionName, Value", 0)
    End Sub

    ''' <summary>
    ''' Copies the local rows of xTable not sent yet (Updated 0 or NULL) to the same table on the
    ''' central server, with the LocUniqueID and Host of their location, and marks each copied row
    ''' Updated = 1 so that it is sent once. xLocationNumber 1 or 2 sends the display logs of that
    ''' screen; 0 sends the status log, under location 1's key. An unregistered location sends
    ''' nothing.
    ''' </summary>
    Private Sub TransmitLogRows(ByVal xTable As String, ByVal xColumns As String, ByVal xLocationNumber As Integer)
        Try
            Dim myConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim daLocation As New SqlDataAdapter("SELECT LocUniqueID, Host FROM Location WHERE LocationID = @LocationID AND Len(LocUniqueID) > 9", myConnection)
            daLocation.SelectCommand.Parameters.AddWithValue("@LocationID", Math.Max(xLocationNumber, 1))
            Dim dtLocation As New DataTable
            daLocation.Fill(dtLocation)
            If dtLocation.Rows.Count = 0 Then Exit Sub
            Dim xKey As String = CStr(dtLocation.Rows(0)("LocUniqueID"))
            Dim xHostName As String = If(IsDBNull(dtLocation.Rows(0)("Host")), "", CStr(dtLocation.Rows(0)("Host")))

            StatusLabel.Text = "Transmitting " & xTable
            Dim xSQL As String = "SELECT LogID, " & xColumns & " FROM " & xTable & " WHERE (Updated = 0 OR Updated IS NULL)"
            If xLocationNumber > 0 Then xSQL = xSQL & " AND LocationID = @LocationID"
            Dim daLogs As New SqlDataAdapter(xSQL & " ORDER BY LogID", myConnection)
            daLogs.SelectCommand.Parameters.AddWithValue("@LocationID", xLocationNumber)
            Dim dtLogs As New DataTable
            daLogs.Fill(dtLogs)

            Dim xNames() As String = Split(Replace(xColumns, " ", ""), ",")
            Dim xInsert As String = "INSERT INTO " & xTable & " (LocUniqueID, Host, " & xColumns & ") VALUES (@LocUniqueID, @Host, @" & Join(xNames, ", @") & ")"
            Dim remoteConnection As New SqlConnection(My.Settings.RemoteServiceConnectionString)
            For Each xRow As DataRow In dtLogs.Rows
                Dim cmdInsert As New SqlCommand(xInsert, remoteConnection)
                cmdInsert.Parameters.AddWithValue("@LocUniqueID", xKey)
                cmdInsert.Parameters.AddWithValue("@Host", xHostName)
                For Each xName As String In xNames
                    cmdInsert.Parameters.AddWithValue("@" & xName, xRow(xName))
                Next
                remoteConnection.Open()
                Try
                    cmdInsert.ExecuteNonQuery()
                Finally
                    remoteConnection.Close()
                End Try
                Dim cmdMark As New SqlCommand("UPDATE " & xTable & " SET Updated = 1 WHERE LogID = @LogID", myConnection)
                cmdMark.Parameters.AddWithValue("@LogID", xRow("LogID"))
                myConnection.Open()
                Try
                    cmdMark.ExecuteNonQuery()
                Finally
                    myConnection.Close()
                End Try
            Next
            xFunctionName = "Transmit " & xTable & If(xLocationNumber = 2, " 2", "")
            xValue = "Done: " & dtLogs.Rows.Count & " Items"
            UpdateStatusLog(xFunctionName, xValue)
        Catch ex As Exception
            xFunctionName = "Error: Transmit" & xTable & If(xLocationNumber = 2, "2", "")
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

#End Region

End Class
