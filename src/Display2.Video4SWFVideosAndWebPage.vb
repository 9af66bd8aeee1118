' Shows one campaign's content in one display area of the form: a Windows Media video in area 4, a
' Flash movie in any of areas 1 to 4, or a web page in area 1. Each method follows the same path.
' It shows and sizes its control, reads the row for xCampaignID from the Campaign table, copies
' that row's name, file or address and background colour into shared form fields, and then hands
' the resulting path or URL to the control. Failures are caught per stage and reported through
' Main.UpdateStatusLog, with xFunctionName and xValue set just before each call to tag where the
' failure happened. ShowSWFVideo and ShowWebPage also write a display log entry and start
' DisplayTimer, so they set how long their item stays up.
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ' Custom Declaration


#Region "Show Video"
    ''' <summary>
    ''' Plays the campaign's fourth-area video file in AxWindowsMediaPlayer4. Unlike ShowSWFVideo
    ''' and ShowWebPage it writes no display log entry and does not touch DisplayTimer. A database
    ''' failure goes to the outer Catch before the player URL is set, so nothing new is loaded.
    ''' </summary>
    Private Sub ShowVideo4()
        ' --------------------------------------------------------------
        ' Part 2.6.5: Show Video in Display Area 4
        ' --------------------------------------------------------------
        Try
            AxWindowsMediaPlayer4.Show()

            ' With fill on, the player docks to its whole container. Otherwise it is undocked and
            ' given the panel D width and height at the container's top-left corner.
            If xDisplayFill = True Then
                AxWindowsMediaPlayer4.Dock = DockStyle.Fill
            Else
                AxWindowsMediaPlayer4.Dock = DockStyle.None
                AxWindowsMediaPlayer4.Size = New Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
                AxWindowsMediaPlayer4.Location = New Point(0, 0)
            End If

            ' Hides the player's built-in controls so only the video area shows.
            AxWindowsMediaPlayer4.uiMode = "none"

            ' Loading Campaign Data
            Dim cnString As String
            cnString = My.Settings.ixsaVexConnectionString
            ' Fill opens and closes this connection by itself when it is closed, so no explicit
            ' Open or Close is needed.
            Dim cnDB As New SqlConnection(cnString)

            Dim SQL1 As String
            SQL1 = "SELECT AdName, AdFileName4 " & _
                   "FROM Campaign " & _
                   "WHERE CampaignID = @CampaignID"

            Dim daVideoView As New SqlDataAdapter(SQL1, cnDB)
            ' The campaign id is passed as a parameter rather than spliced into the SQL text;
            ' AddWithValue infers a string type from the CStr result.
            daVideoView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsVideoView As New DataSet()
            Dim intVideoView As Integer

            ' Fill names the result table daVideoView, and every lookup below refers to it by that
            ' name.
            daVideoView.Fill(dsVideoView, "daVideoView")
            intVideoView = dsVideoView.Tables("daVideoView").Rows.Count

            ' Only the first row is read, and a NULL column becomes an empty string. When no row
            ' matches, xCampaignName and xAdFileName4 keep whatever an earlier call left in them,
            ' so the player is handed that earlier file name.
            If intVideoView > 0 Then
                If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsVideoView.Tables("daVideoView").Rows(0)("AdName")
                End If

                If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = dsVideoView.Tables("daVideoView").Rows(0)("AdFileName4")
                End If
            End If

            Try
                Dim xPath4 As String = ""
                ' Files are looked up under Manager\CustomAds beneath xMapPath. For example,
                ' xMapPath D:\Media with file clip.wmv gives D:\Media\Manager\CustomAds\clip.wmv.
                ' An empty name leaves just the folder path ending in a backslash.
                xPath4 = xMapPath & "\Manager\CustomAds\" & xAdFileName4
                ' stretchToFit scales the video to the control's current size, which depends on
                ' the docking choice above.
                AxWindowsMediaPlayer4.stretchToFit = True
                AxWindowsMediaPlayer4.URL = xPath4
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                ' DSP_Video_1 marks a failure while handing the file to the player;
                ' Display_ShowVideo below marks failures in layout or the query.
                xFunctionName = "DSP_Video_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        Catch ex As Exception
            xFunctionName = "Display_ShowVideo"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the campaign's main Flash file in display area 1 with the campaign's panel A
    ''' background colour, then logs the showing and starts DisplayTimer.
    ''' </summary>
    Private Sub ShowSWFVideo()
        ' --------------------------------------------------------------
        ' Part 2.6.6: Show SWF Video in Display Area 1
        ' --------------------------------------------------------------

        Try
            ' Displaying SWF Video
            AxShockwaveFlash1.Show()

            If xDisplayFill = True Then
                AxShockwaveFlash1.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash1.Dock = DockStyle.None
                ' Area 1 uses the panel A size; the non-fill branch places the control at the
                ' container's origin.
                AxShockwaveFlash1.Size = New Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
                AxShockwaveFlash1.Location = New Point(0, 0)
            End If

            ' The query and playback sit in their own Try, so a database or player failure is
            ' logged and execution still reaches the display log entry below.
            Try
                ' Loading Campaign Data
                Dim cnString As String
                cnString = My.Settings.ixsaVexConnectionString
                Dim cnDB As New SqlConnection(cnString)

                Dim SQL1 As String
                SQL1 = "SELECT AdName, AdFileName, PanelA_BGColor " & _
                       "FROM Campaign " & _
                       "WHERE CampaignID = @CampaignID"

                Dim daVideoView As New SqlDataAdapter(SQL1, cnDB)
                daVideoView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                Dim dsVideoView As New DataSet()
                Dim intVideoView As Integer

                daVideoView.Fill(dsVideoView, "daVideoView")
                intVideoView = dsVideoView.Tables("daVideoView").Rows.Count

                If intVideoView > 0 Then
                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdName")) Then
                        xCampaignName = ""
                    Else
                        xCampaignName = dsVideoView.Tables("daVideoView").Rows(0)("AdName")
                    End If

                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdFileName")) Then
                        xAdFileName = ""
                    Else
                        xAdFileName = dsVideoView.Tables("daVideoView").Rows(0)("AdFileName")
                    End If

                    ' A NULL colour falls back to black in #RRGGBB form; a stored value is passed
                    ' to the control unchanged.
                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("PanelA_BGColor")) Then
                        xPanelA_BGColor = "#000000"
                    Else
                        xPanelA_BGColor = dsVideoView.Tables("daVideoView").Rows(0)("PanelA_BGColor")
                    End If

                End If

                Try
                    Dim xPath As String = ""
                    xPath = xMapPath & "\Manager\CustomAds\" & xAdFileName
                    AxShockwaveFlash1.BGColor = xPanelA_BGColor
                    ' Stop halts the current movie before Movie is replaced, and Play then starts
                    ' the new file from the path built above.
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xPath
                    AxShockwaveFlash1.Play()
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP_SWFVideo1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            Catch ex As Exception
                ' DSP_SWFVideo2 marks a query failure and DSP_SWFVideo1 a player failure; in both
                ' cases execution continues to the display log entry.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_SWFVideo2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

            ' <Start> Enter Display Log
            EnterDisplayLog(xCampaignName, xDuration)
            ' <End> Enter Display Log

        Catch ex As Exception
            xFunctionName = "Display_ShowSWFVideo"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Start Display Timer
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' The interval above is one second more than xDuration, in milliseconds, so an xDuration
        ' of 15 gives 16000. These lines sit outside every Try, so the timer is started even when
        ' showing the movie failed.
        DisplayTimer.Enabled = True
        ' <End> Running Timer to Override Video End Event
    End Sub

    ''' <summary>
    ''' Runs the ShowSWFVideo sequence for area 2, using the panel B sizes and the AdFileName2 and
    ''' PanelB_BGColor columns. It writes no display log entry and does not touch DisplayTimer.
    ''' </summary>
    Private Sub ShowSWFVideo2()
        ' --------------------------------------------------------------
        ' Part 2.6.7: Show SWF Video in Display Area 2
        ' --------------------------------------------------------------

        Try
            ' Displaying SWF Video
            AxShockwaveFlash2.Show()

            If xDisplayFill = True Then
                AxShockwaveFlash2.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash2.Dock = DockStyle.None
                AxShockwaveFlash2.Size = New Drawing.Size(xDisplayPanelB_W, xDisplayPanelB_H)
                AxShockwaveFlash2.Location = New Point(0, 0)
            End If

            ' Black is applied before the query and stays in place if the query fails; the
            ' campaign's colour replaces it once the file is loaded.
            AxShockwaveFlash2.BGColor = "000000"

            Try
                ' Loading Campaign Data
                Dim cnString As String
                cnString = My.Settings.ixsaVexConnectionString
                Dim cnDB As New SqlConnection(cnString)

                Dim SQL1 As String
                SQL1 = "SELECT AdName, AdFileName2, PanelB_BGColor " & _
                       "FROM Campaign " & _
                       "WHERE CampaignID = @CampaignID"

                Dim daVideoView As New SqlDataAdapter(SQL1, cnDB)
                daVideoView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                Dim dsVideoView As New DataSet()
                Dim intVideoView As Integer

                daVideoView.Fill(dsVideoView, "daVideoView")
                intVideoView = dsVideoView.Tables("daVideoView").Rows.Count

                ' With no matching row, the shared fields keep their previous values, so the last
                ' stored file and colour are reused below.
                If intVideoView > 0 Then
                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdName")) Then
                        xCampaignName = ""
                    Else
                        xCampaignName = dsVideoView.Tables("daVideoView").Rows(0)("AdName")
                    End If

                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdFileName2")) Then
                        xAdFileName2 = ""
                    Else
                        xAdFileName2 = dsVideoView.Tables("daVideoView").Rows(0)("AdFileName2")
                    End If

                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("PanelB_BGColor")) Then
                        xPanelB_BGColor = "#000000"
                    Else
                        xPanelB_BGColor = dsVideoView.Tables("daVideoView").Rows(0)("PanelB_BGColor")
                    End If
                End If

                Try
                    Dim xPath2 As String = ""
                    xPath2 = xMapPath & "\Manager\CustomAds\" & xAdFileName2
                    AxShockwaveFlash2.BGColor = xPanelB_BGColor
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = xPath2
                    AxShockwaveFlash2.Play()
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    ' The _1, _2 and _3 suffixes separate player, query and layout failures for
                    ' area 2 in the status log.
                    xFunctionName = "DSP_SWFVideo2_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_SWFVideo2_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        Catch ex As Exception
            xFunctionName = "Display_ShowSWFVideo2_3"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same sequence for area 3, using the panel C sizes and the AdFileName3 and
    ''' PanelC_BGColor columns. Like the area 2 version, it neither logs the showing nor starts the
    ''' timer.
    ''' </summary>
    Private Sub ShowSWFVideo3()
        ' --------------------------------------------------------------
        ' Part 2.6.8: Show SWF Video in Display Area 3
        ' --------------------------------------------------------------
        Try
            ' Displaying SWF Video
            AxShockwaveFlash3.Show()

            If xDisplayFill = True Then
                AxShockwaveFlash3.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash3.Dock = DockStyle.None
                AxShockwaveFlash3.Size = New Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)
                AxShockwaveFlash3.Location = New Point(0, 0)
            End If

            AxShockwaveFlash3.BGColor = "000000"

            Try
                ' Loading Campaign Data
                Dim cnString As String
                cnString = My.Settings.ixsaVexConnectionString
                Dim cnDB As New SqlConnection(cnString)

                Dim SQL1 As String
                SQL1 = "SELECT AdName, AdFileName3, PanelC_BGColor " & _
                       "FROM Campaign " & _
                       "WHERE CampaignID = @CampaignID"

                Dim daVideoView As New SqlDataAdapter(SQL1, cnDB)
                daVideoView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                Dim dsVideoView As New DataSet()
                Dim intVideoView As Integer

                daVideoView.Fill(dsVideoView, "daVideoView")
                intVideoView = dsVideoView.Tables("daVideoView").Rows.Count

                If intVideoView > 0 Then
                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdName")) Then
                        xCampaignName = ""
                    Else
                        xCampaignName = dsVideoView.Tables("daVideoView").Rows(0)("AdName")
                    End If

                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdFileName3")) Then
                        xAdFileName3 = ""
                    Else
                        xAdFileName3 = dsVideoView.Tables("daVideoView").Rows(0)("AdFileName3")
                    End If

                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("PanelC_BGColor")) Then
                        xPanelC_BGColor = "#000000"
                    Else
                        xPanelC_BGColor = dsVideoView.Tables("daVideoView").Rows(0)("PanelC_BGColor")
                    End If
                End If

                Try
                    Dim xPath3 As String = ""
                    xPath3 = xMapPath & "\Manager\CustomAds\" & xAdFileName3
                    ' xPanelC_BGColor replaces the black set above; if the query returned no row,
                    ' it holds whatever an earlier call stored.
                    AxShockwaveFlash3.BGColor = xPanelC_BGColor
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xPath3
                    AxShockwaveFlash3.Play()
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP_SWFVideo3_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_SWFVideo3_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try


        Catch ex As Exception
            xFunctionName = "Display_ShowSWFVideo3_3"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same sequence for area 4, using the panel D sizes and the AdFileName4 and
    ''' PanelD_BGColor columns. It reads the same AdFileName4 column as ShowVideo4, so a campaign's
    ''' fourth file is played by whichever of the two methods the caller picks.
    ''' </summary>
    Private Sub ShowSWFVideo4()
        ' --------------------------------------------------------------
        ' Part 2.6.9: Show SWF Video in Display Area 4
        ' --------------------------------------------------------------
        Try
            ' Displaying SWF Video
            AxShockwaveFlash4.Show()

            If xDisplayFill = True Then
                AxShockwaveFlash4.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash4.Dock = DockStyle.None
                AxShockwaveFlash4.Size = New Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
                AxShockwaveFlash4.Location = New Point(0, 0)
            End If

            AxShockwaveFlash4.BGColor = "000000"

            Try
                ' Loading Campaign Data
                Dim cnString As String
                cnString = My.Settings.ixsaVexConnectionString
                Dim cnDB As New SqlConnection(cnString)

                Dim SQL1 As String
                SQL1 = "SELECT AdName, AdFileName4, PanelD_BGColor " & _
                       "FROM Campaign " & _
                       "WHERE CampaignID = @CampaignID"

                Dim daVideoView As New SqlDataAdapter(SQL1, cnDB)
                daVideoView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                Dim dsVideoView As New DataSet()
                Dim intVideoView As Integer

                daVideoView.Fill(dsVideoView, "daVideoView")
                intVideoView = dsVideoView.Tables("daVideoView").Rows.Count

                If intVideoView > 0 Then
                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdName")) Then
                        xCampaignName = ""
                    Else
                        xCampaignName = dsVideoView.Tables("daVideoView").Rows(0)("AdName")
                    End If

                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("AdFileName4")) Then
                        xAdFileName4 = ""
                    Else
                        xAdFileName4 = dsVideoView.Tables("daVideoView").Rows(0)("AdFileName4")
                    End If

                    If IsDBNull(dsVideoView.Tables("daVideoView").Rows(0)("PanelD_BGColor")) Then
                        xPanelD_BGColor = "#000000"
                    Else
                        xPanelD_BGColor = dsVideoView.Tables("daVideoView").Rows(0)("PanelD_BGColor")
                    End If

                End If

                Try
                    Dim xPath4 As String = ""
                    ' xAdFileName4 is shared with ShowVideo4, and each method overwrites it
                    ' whenever its query finds a row.
                    xPath4 = xMapPath & "\Manager\CustomAds\" & xAdFileName4
                    AxShockwaveFlash4.BGColor = xPanelD_BGColor
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xPath4
                    AxShockwaveFlash4.Play()
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP_SWFVideo4_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_SWFVideo4_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        Catch ex As Exception
            xFunctionName = "Display_ShowSWFVideo4_3"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the campaign's web address into DisplayBrowser1 in display area 1, then logs the
    ''' showing and starts DisplayTimer. Here the AdFileName column holds an address rather than a
    ''' file name.
    ''' </summary>
    Private Sub ShowWebPage()
        ' --------------------------------------------------------------
        ' Part 2.6.1: Show Web Page in Display Area
        ' --------------------------------------------------------------

        Try
            DisplayBrowser1.Refresh()
            DisplayBrowser1.Show()

            DisplayBrowser1.ScrollBarsEnabled = False

            If xDisplayFill = True Then
                DisplayBrowser1.Dock = DockStyle.Fill
            Else
                DisplayBrowser1.Dock = DockStyle.None
                DisplayBrowser1.Size = New Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
                DisplayBrowser1.Location = New Point(0, 0)
            End If

            ' <Start> Loading Campaign Data
            Dim cnString As String
            cnString = My.Settings.ixsaVexConnectionString
            Dim cnDB As New SqlConnection(cnString)

            Dim SQL1 As String
            SQL1 = "SELECT AdName, AdFileName " & _
                   "FROM Campaign " & _
                   "WHERE CampaignID = @CampaignID"

            Dim daWebPage As New SqlDataAdapter(SQL1, cnDB)
            daWebPage.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsWebPage As New DataSet()
            Dim intWebPage As Integer

            daWebPage.Fill(dsWebPage, "daWebPage")
            intWebPage = dsWebPage.Tables("daWebPage").Rows.Count

            If intWebPage > 0 Then
                If IsDBNull(dsWebPage.Tables("daWebPage").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsWebPage.Tables("daWebPage").Rows(0)("AdName")
                End If

                If IsDBNull(dsWebPage.Tables("daWebPage").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = dsWebPage.Tables("daWebPage").Rows(0)("AdFileName")
                End If
            End If
            ' <End> Loading Campaign Data

            Try
                ' xURL is a shared field; it is cleared and then set from the address read above.
                xURL = ""
                xURL = xAdFileName

                ' An empty address or about:blank returns at once. That also skips the display log
                ' entry and the DisplayTimer start at the end of the method, so the timer keeps
                ' whatever state it already had.
                If String.IsNullOrEmpty(xURL) Then Exit Sub
                If xURL.Equals("about:blank") Then Exit Sub
                If Not (xURL.StartsWith("http://") Or xURL.StartsWith("https://")) Then
                    xURL = "http://" & xURL
                End If

                ' Deleting the cache and history of Internet Explorer to prevent "save page" warning prompt
                ' wininet is Windows only; without it the page is still shown.
                Try
                    ' A failure here is only written to the console; navigation goes ahead
                    ' regardless.
                    DeleteUrlCacheEntry(xURL)
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                End Try

                ' New Uri throws UriFormatException for an address it cannot parse. That case is
                ' logged as DSP_URL_1, and the method still continues to the display log entry and
                ' the timer.
                DisplayBrowser1.Navigate(New Uri(xURL))
            Catch ex As UriFormatException
                Console.WriteLine(ex.Message)

                xFunctionName = "DSP_URL_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

            ' <Start> Enter Display Log
            EnterDisplayLog(xCampaignName, xDuration)
            ' <End> Enter Display Log

        Catch ex As Exception
            ' Failures in layout, the query or the display log entry land here; the timer lines
            ' after this Try still run.
            xFunctionName = "DSP_URL_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Uses the same timing as ShowSWFVideo: one second more than xDuration, in milliseconds,
        ' so an xDuration of 30 gives 31000.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True
    End Sub

#End Region

End Class
