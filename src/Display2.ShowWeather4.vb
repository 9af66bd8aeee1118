' Shows a weather page for the current campaign in the fourth Flash panel of the display form.
' ShowWeather4 first sizes the Flash control and then reads the campaign row into form-level
' fields. It then calls one of three forecast fetchers, chosen by the campaign's weather type, and
' turns the fetched fields into text labels and icon paths. These are pushed into the Flash movie
' as named variables before the movie plays. The database stage and the rendering stage sit in
' separate Try blocks, so a failed query still lets rendering run on whatever the fields last
' held, and the method always ends by logging the display and arming DisplayTimer.
Imports System.Data.SqlClient
Imports System.Management

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads xCampaignID, xMapPath, xDuration,
    ''' xDisplayFill and the panel D size from shared form fields, and it writes its results back
    ''' into shared fields and into AxShockwaveFlash4. Code that reads xCampaignName, xAudio4 or the
    ''' _D weather fields after this call sees the values this call left there.
    ''' </summary>
    Private Sub ShowWeather4()
        ' The control is shown before any data is loaded, so the panel is visible even if both
        ' later stages fail.
        AxShockwaveFlash4.Show()

        ' In fill mode the control docks to its whole container; otherwise it is undocked and
        ' given the panel D width and height at the top-left corner.
        If xDisplayFill = True Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        ' The connection is never opened explicitly, because SqlDataAdapter.Fill opens a closed
        ' connection itself and closes it again when it is done.
        Dim daConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim daSQLConnection As New SqlConnection(daConnectionString)
        Dim daSQLDataAdapter As SqlDataAdapter
        Dim daDataSet As DataSet
        Dim daRowCount As Integer
        Dim daSQLString As String

        Try
            daSQLString = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            daSQLDataAdapter = New SqlDataAdapter(daSQLString, daSQLConnection)
            ' The campaign id goes in as a string parameter rather than being joined into the SQL
            ' text. The & "" turns the converted value into a string even when it is empty.
            daSQLDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID) & "")
            daDataSet = New DataSet
            daSQLDataAdapter.Fill(daDataSet, "daCampaignView")
            ' Only the first row is used. When no rows come back, every campaign field below keeps
            ' the value from the previous call, and the rendering stage uses those old values.
            daRowCount = daDataSet.Tables("daCampaignView").Rows.Count

            If daRowCount > 0 Then 'Make sure there are rows in the table.
                ' Each column read follows the same pattern: a database null becomes a default,
                ' and any other value is assigned through implicit conversion. Most defaults are
                ' an empty string. Background colour and language get real defaults instead.
                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = daDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName4")) = True Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = daDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName4")
                End If

                ' xCampaignName and xAdName both come from the AdName column, so after a
                ' successful read they always hold the same text.
                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = daDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = daDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                ' xMediaType4, xTemplate and xLayout are only stored here for other code. Nothing
                ' in this method reads them again.
                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("MediaType4")) = True Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = daDataSet.Tables("daCampaignView").Rows(0).Item("MediaType4")
                End If

                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = daDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = daDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) = True Then
                    ' Black is the fallback, so BGColor below always receives a colour string even
                    ' when the campaign leaves it null.
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = daDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If

                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("Language4")) = True Then
                    ' A null language defaults to "EN".
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = daDataSet.Tables("daCampaignView").Rows(0).Item("Language4")
                End If

                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("WeatherZipCode4")) = True Then
                    xWeatherZipCode4 = ""
                Else
                    xWeatherZipCode4 = daDataSet.Tables("daCampaignView").Rows(0).Item("WeatherZipCode4")
                End If

                ' xWeatherType4 chooses the rendering branch below. A null here becomes "", which
                ' matches no branch, so no new movie is loaded.
                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("WeatherType4")) = True Then
                    xWeatherType4 = ""
                Else
                    xWeatherType4 = daDataSet.Tables("daCampaignView").Rows(0).Item("WeatherType4")
                End If

                If IsDBNull(daDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = daDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If


                ' Names of four or more characters become full paths. For example, "song.mp3"
                ' becomes xMapPath & "\Manager\Audio\song.mp3". Shorter values, including "", stay
                ' unchanged. The field is rebuilt from the column on each successful read, so the
                ' prefix is not stacked.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath + "\Manager\Audio\" + xAudio4
            End If

            ' After a successful Fill the connection is already closed, so this Close changes
            ' nothing on the success path.
            daSQLConnection.Close()
        Catch ex As System.Exception
            ' Closing in the Catch as well releases the connection when the query throws partway
            ' through.
            daSQLConnection.Close()
            System.Console.WriteLine(ex.Message)
            ' The tag "DSP_Weather4_1" marks a database-stage failure in the status log. The
            ' rendering stage uses "DSP_Weather4_2".
            xFunctionName = "DSP_Weather4_1"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            Dim myFlashLocation As String
            ' The movie file comes from the campaign's AdFileName4 column. When that column was
            ' null, this resolves to just the Flash folder path.
            myFlashLocation = xMapPath + "\Manager\Flash\" + xAdFileName4

            ' The background colour is applied before the branch tests, so it takes effect even
            ' when no weather type matches.
            AxShockwaveFlash4.BGColor = xPanelD_BGColor

            ' Six type codes are recognised: 1Day, 3Hours and 7Days, each ending in F or C to
            ' choose Fahrenheit or Celsius temperature fields. Any other value skips all
            ' rendering.
            If xWeatherType4 = "1DayF" Or xWeatherType4 = "1DayC" Then
                ' The fetch must run first. Every _D field formatted below is read only after it,
                ' and the formatting rewrites those fields in place, so it relies on this call
                ' having refreshed them.
                GetTodaysForecasts_D()
                ' The icon name becomes a full path, and the .gif extension is swapped for .png.
                ' For example, "rain.gif" becomes xMapPath & "\Manager\WxIcons\rain.png".
                xForecastIcon1_D = xMapPath + "\Manager\WxIcons\" + xIcon_D
                xForecastIcon1_D = Replace(xForecastIcon1_D, ".gif", ".png")
                ' The labels are built by rewriting the fields in place. Humidity 65 becomes
                ' "Humidity: 65%", and wind speed 10 with direction NW becomes "Wind (mph): 10
                ' NW".
                xRelativeHumidity_D = "Humidity: " + xRelativeHumidity_D + "%"
                xWindSpeedMPH_D = "Wind (mph): " + xWindSpeedMPH_D + " " + xWindDirectionEng_D
                ' Only the exact text "Isolated " with its trailing space is removed, so "Isolated
                ' Showers" shows as "Showers".
                xWx_D = Replace(xWx_D, "Isolated ", "")

                If xWeatherType4 = "1DayF" Then
                    ' Each branch uses the same sequence: stop the current movie, assign the new
                    ' file, set its text and image variables, then play. The variables are set
                    ' after Movie is assigned, so they go to the file just loaded.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = myFlashLocation
                    AxShockwaveFlash4.SetVariable("PageTitle", "Current Conditions")
                    ' Chr(176) adds the degree sign to each temperature, so 72 shows as "72°".
                    AxShockwaveFlash4.SetVariable("ALine1", xTempF_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine2", xForecastHiF1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine3", xForecastLoF1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine4", xWindSpeedMPH_D)
                    AxShockwaveFlash4.SetVariable("ALine5", xRelativeHumidity_D)
                    AxShockwaveFlash4.SetVariable("ALine6", xWx_D)
                    AxShockwaveFlash4.SetVariable("Image1", xForecastIcon1_D)
                    AxShockwaveFlash4.Play()
                End If

                If xWeatherType4 = "1DayC" Then
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = myFlashLocation
                    AxShockwaveFlash4.SetVariable("PageTitle", "Current Conditions")
                    AxShockwaveFlash4.SetVariable("ALine1", xTempC_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine2", xForecastHiC1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine3", xForecastLoC1_D & Chr(176))
                    ' The wind line stays in mph in the Celsius branch too, because both branches
                    ' use the same xWindSpeedMPH_D label built above.
                    AxShockwaveFlash4.SetVariable("ALine4", xWindSpeedMPH_D)
                    AxShockwaveFlash4.SetVariable("ALine5", xRelativeHumidity_D)
                    AxShockwaveFlash4.SetVariable("ALine6", xWx_D)
                    AxShockwaveFlash4.SetVariable("Image1", xForecastIcon1_D)
                    AxShockwaveFlash4.Play()
                End If
            End If

            If xWeatherType4 = "3HoursF" Or xWeatherType4 = "3HoursC" Then
                ' The three-hour fetch fills seven parallel slots numbered 1 to 7: day,
                ' conditions, temperature, time and icon. Each slot is formatted below and sent to
                ' the movie.
                Get3HourForecasts_D()
                ' Each of the seven icon names gets the WxIcons folder prefix. The .gif-to-.png
                ' swap follows in a separate pass.
                xIcon1_D = xMapPath + "\Manager\WxIcons\" + xIcon1_D
                xIcon2_D = xMapPath + "\Manager\WxIcons\" + xIcon2_D
                xIcon3_D = xMapPath + "\Manager\WxIcons\" + xIcon3_D
                xIcon4_D = xMapPath + "\Manager\WxIcons\" + xIcon4_D
                xIcon5_D = xMapPath + "\Manager\WxIcons\" + xIcon5_D
                xIcon6_D = xMapPath + "\Manager\WxIcons\" + xIcon6_D
                xIcon7_D = xMapPath + "\Manager\WxIcons\" + xIcon7_D

                xIcon1_D = Replace(xIcon1_D, ".gif", ".png")
                xIcon2_D = Replace(xIcon2_D, ".gif", ".png")
                xIcon3_D = Replace(xIcon3_D, ".gif", ".png")
                xIcon4_D = Replace(xIcon4_D, ".gif", ".png")
                xIcon5_D = Replace(xIcon5_D, ".gif", ".png")
                xIcon6_D = Replace(xIcon6_D, ".gif", ".png")
                xIcon7_D = Replace(xIcon7_D, ".gif", ".png")

                Dim ThisHour As Integer
                ' DatePart converts xTime1_D to a Date to read its hour. A value it cannot convert
                ' throws, and the Catch at the end logs the error and skips the rest of the
                ' rendering, including Play.
                ThisHour = DatePart("h", xTime1_D)

                ' Hours 0 to 11 are tagged AM and hours 12 to 23 PM, on a 12-hour clock where 0
                ' and 12 show as 12, so 15 becomes "3PM". xTime1_D is overwritten with this label, so
                ' the line can run only once per fetch.
                If ThisHour < 12 Then
                    xTime1_D = If(ThisHour = 0, 12, ThisHour) & "AM"
                End If

                If ThisHour >= 12 Then
                    xTime1_D = If(ThisHour = 12, 12, ThisHour - 12) & "PM"
                End If

                ' The same hour-to-label conversion repeats for slots 2 through 7. Each slot's
                ' ThisHour is read before its own time field is overwritten.
                ThisHour = DatePart("h", xTime2_D)

                If ThisHour < 12 Then
                    xTime2_D = If(ThisHour = 0, 12, ThisHour) & "AM"
                End If

                If ThisHour >= 12 Then
                    xTime2_D = If(ThisHour = 12, 12, ThisHour - 12) & "PM"
                End If

                ThisHour = DatePart("h", xTime3_D)

                If ThisHour < 12 Then
                    xTime3_D = If(ThisHour = 0, 12, ThisHour) & "AM"
                End If

                If ThisHour >= 12 Then
                    xTime3_D = If(ThisHour = 12, 12, ThisHour - 12) & "PM"
                End If

                ThisHour = DatePart("h", xTime4_D)

                If ThisHour < 12 Then
                    xTime4_D = If(ThisHour = 0, 12, ThisHour) & "AM"
                End If

                If ThisHour >= 12 Then
                    xTime4_D = If(ThisHour = 12, 12, ThisHour - 12) & "PM"
                End If

                ThisHour = DatePart("h", xTime5_D)

                If ThisHour < 12 Then
                    xTime5_D = If(ThisHour = 0, 12, ThisHour) & "AM"
                End If

                If ThisHour >= 12 Then
                    xTime5_D = If(ThisHour = 12, 12, ThisHour - 12) & "PM"
                End If

                ThisHour = DatePart("h", xTime6_D)

                If ThisHour < 12 Then
                    xTime6_D = If(ThisHour = 0, 12, ThisHour) & "AM"
                End If

                If ThisHour >= 12 Then
                    xTime6_D = If(ThisHour = 12, 12, ThisHour - 12) & "PM"
                End If

                ThisHour = DatePart("h", xTime7_D)

                If ThisHour < 12 Then
                    xTime7_D = If(ThisHour = 0, 12, ThisHour) & "AM"
                End If

                If ThisHour >= 12 Then
                    xTime7_D = If(ThisHour = 12, 12, ThisHour - 12) & "PM"
                End If

                If xWeatherType4 = "3HoursF" Then
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = myFlashLocation
                    AxShockwaveFlash4.SetVariable("PageTitle", "Short Term Forecast")
                    AxShockwaveFlash4.SetVariable("ALine1", UCase(xDay1_D))
                    AxShockwaveFlash4.SetVariable("ALine2", xWx1_D)
                    AxShockwaveFlash4.SetVariable("ALine3", xTempF1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine4", xTime1_D)
                    AxShockwaveFlash4.SetVariable("Image1", xIcon1_D)
                    AxShockwaveFlash4.SetVariable("BLine1", UCase(xDay2_D))
                    AxShockwaveFlash4.SetVariable("BLine2", xWx2_D)
                    AxShockwaveFlash4.SetVariable("BLine3", xTempF2_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("BLine4", xTime2_D)
                    AxShockwaveFlash4.SetVariable("Image2", xIcon2_D)
                    AxShockwaveFlash4.SetVariable("CLine1", UCase(xDay3_D))
                    AxShockwaveFlash4.SetVariable("CLine2", xWx3_D)
                    AxShockwaveFlash4.SetVariable("CLine3", xTempF3_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("CLine4", xTime3_D)
                    AxShockwaveFlash4.SetVariable("Image3", xIcon3_D)
                    AxShockwaveFlash4.SetVariable("DLine1", UCase(xDay4_D))
                    AxShockwaveFlash4.SetVariable("DLine2", xWx4_D)
                    AxShockwaveFlash4.SetVariable("DLine3", xTempF4_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("DLine4", xTime4_D)
                    AxShockwaveFlash4.SetVariable("Image4", xIcon4_D)
                    AxShockwaveFlash4.SetVariable("ELine1", UCase(xDay5_D))
                    AxShockwaveFlash4.SetVariable("ELine2", xWx5_D)
                    AxShockwaveFlash4.SetVariable("ELine3", xTempF5_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ELine4", xTime5_D)
                    AxShockwaveFlash4.SetVariable("Image5", xIcon5_D)
                    AxShockwaveFlash4.SetVariable("FLine1", UCase(xDay6_D))
                    AxShockwaveFlash4.SetVariable("FLine2", xWx6_D)
                    AxShockwaveFlash4.SetVariable("FLine3", xTempF6_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("FLine4", xTime6_D)
                    AxShockwaveFlash4.SetVariable("Image6", xIcon6_D)

                    ' The seventh slot is cleared when its day text has fewer than two characters,
                    ' for example when the fetch left it empty. This stops stale text or a bare
                    ' folder path from showing there.
                    If Len(xDay7_D) < 2 Then
                        AxShockwaveFlash4.SetVariable("GLine1", "")
                        AxShockwaveFlash4.SetVariable("GLine2", "")
                        AxShockwaveFlash4.SetVariable("GLine3", "")
                        AxShockwaveFlash4.SetVariable("GLine4", "")
                        AxShockwaveFlash4.SetVariable("Image7", "")
                    Else
                        AxShockwaveFlash4.SetVariable("GLine1", UCase(xDay7_D))
                        AxShockwaveFlash4.SetVariable("GLine2", xWx7_D)
                        AxShockwaveFlash4.SetVariable("GLine3", xTempF7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("GLine4", xTime7_D)
                        AxShockwaveFlash4.SetVariable("Image7", xIcon7_D)
                    End If

                    ' Play runs only after every variable has been set, including the seventh slot
                    ' in either form.
                    AxShockwaveFlash4.Play()
                End If

                ' The Celsius branch matches the Fahrenheit one except that it uses the xTempC
                ' fields.
                If xWeatherType4 = "3HoursC" Then
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = myFlashLocation
                    AxShockwaveFlash4.SetVariable("PageTitle", "Short Term Forecast")
                    AxShockwaveFlash4.SetVariable("ALine1", UCase(xDay1_D))
                    AxShockwaveFlash4.SetVariable("ALine2", xWx1_D)
                    AxShockwaveFlash4.SetVariable("ALine3", xTempC1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine4", xTime1_D)
                    AxShockwaveFlash4.SetVariable("Image1", xIcon1_D)
                    AxShockwaveFlash4.SetVariable("BLine1", UCase(xDay2_D))
                    AxShockwaveFlash4.SetVariable("BLine2", xWx2_D)
                    AxShockwaveFlash4.SetVariable("BLine3", xTempC2_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("BLine4", xTime2_D)
                    AxShockwaveFlash4.SetVariable("Image2", xIcon2_D)
                    AxShockwaveFlash4.SetVariable("CLine1", UCase(xDay3_D))
                    AxShockwaveFlash4.SetVariable("CLine2", xWx3_D)
                    AxShockwaveFlash4.SetVariable("CLine3", xTempC3_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("CLine4", xTime3_D)
                    AxShockwaveFlash4.SetVariable("Image3", xIcon3_D)
                    AxShockwaveFlash4.SetVariable("DLine1", UCase(xDay4_D))
                    AxShockwaveFlash4.SetVariable("DLine2", xWx4_D)
                    AxShockwaveFlash4.SetVariable("DLine3", xTempC4_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("DLine4", xTime4_D)
                    AxShockwaveFlash4.SetVariable("Image4", xIcon4_D)
                    AxShockwaveFlash4.SetVariable("ELine1", UCase(xDay5_D))
                    AxShockwaveFlash4.SetVariable("ELine2", xWx5_D)
                    AxShockwaveFlash4.SetVariable("ELine3", xTempC5_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ELine4", xTime5_D)
                    AxShockwaveFlash4.SetVariable("Image5", xIcon5_D)
                    AxShockwaveFlash4.SetVariable("FLine1", UCase(xDay6_D))
                    AxShockwaveFlash4.SetVariable("FLine2", xWx6_D)
                    AxShockwaveFlash4.SetVariable("FLine3", xTempC6_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("FLine4", xTime6_D)
                    AxShockwaveFlash4.SetVariable("Image6", xIcon6_D)

                    ' Same rule as the Fahrenheit branch: a day text shorter than two characters
                    ' blanks every G variable and Image7.
                    If Len(xDay7_D) < 2 Then
                        AxShockwaveFlash4.SetVariable("GLine1", "")
                        AxShockwaveFlash4.SetVariable("GLine2", "")
                        AxShockwaveFlash4.SetVariable("GLine3", "")
                        AxShockwaveFlash4.SetVariable("GLine4", "")
                        AxShockwaveFlash4.SetVariable("Image7", "")
                    Else
                        AxShockwaveFlash4.SetVariable("GLine1", UCase(xDay7_D))
                        AxShockwaveFlash4.SetVariable("GLine2", xWx7_D)
                        AxShockwaveFlash4.SetVariable("GLine3", xTempC7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("GLine4", xTime7_D)
                        AxShockwaveFlash4.SetVariable("Image7", xIcon7_D)
                    End If

                    AxShockwaveFlash4.Play()
                End If
            End If

            If xWeatherType4 = "7DaysF" Or xWeatherType4 = "7DaysC" Then
                ' The seven-day fetch fills the xForecastDay, Wx, Hi, Lo and Icon fields for days
                ' 1 to 7. xForecastIcon1_D is the same field the one-day branch uses, and here it
                ' is prefixed again from the newly fetched value.
                Get7DaysForecasts_D()
                xForecastIcon1_D = xMapPath + "\Manager\WxIcons\" + xForecastIcon1_D
                xForecastIcon2_D = xMapPath + "\Manager\WxIcons\" + xForecastIcon2_D
                xForecastIcon3_D = xMapPath + "\Manager\WxIcons\" + xForecastIcon3_D
                xForecastIcon4_D = xMapPath + "\Manager\WxIcons\" + xForecastIcon4_D
                xForecastIcon5_D = xMapPath + "\Manager\WxIcons\" + xForecastIcon5_D
                xForecastIcon6_D = xMapPath + "\Manager\WxIcons\" + xForecastIcon6_D
                xForecastIcon7_D = xMapPath + "\Manager\WxIcons\" + xForecastIcon7_D

                ' As in the other branches, .gif becomes .png only after the folder prefix is
                ' added. Any ".gif" in the full path is replaced.
                xForecastIcon1_D = Replace(xForecastIcon1_D, ".gif", ".png")
                xForecastIcon2_D = Replace(xForecastIcon2_D, ".gif", ".png")
                xForecastIcon3_D = Replace(xForecastIcon3_D, ".gif", ".png")
                xForecastIcon4_D = Replace(xForecastIcon4_D, ".gif", ".png")
                xForecastIcon5_D = Replace(xForecastIcon5_D, ".gif", ".png")
                xForecastIcon6_D = Replace(xForecastIcon6_D, ".gif", ".png")
                xForecastIcon7_D = Replace(xForecastIcon7_D, ".gif", ".png")

                If xWeatherType4 = "7DaysF" Then
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = myFlashLocation
                    AxShockwaveFlash4.SetVariable("PageTitle", "Weekly Forecast")
                    ' Unlike the three-hour page, the day names here are sent as fetched, without
                    ' UCase.
                    AxShockwaveFlash4.SetVariable("ALine1", xForecastDay1_D)
                    AxShockwaveFlash4.SetVariable("ALine2", xForecastWx1_D)
                    AxShockwaveFlash4.SetVariable("ALine3", xForecastHiF1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine4", xForecastLoF1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image1", xForecastIcon1_D)
                    AxShockwaveFlash4.SetVariable("BLine1", xForecastDay2_D)
                    AxShockwaveFlash4.SetVariable("BLine2", xForecastWx2_D)
                    AxShockwaveFlash4.SetVariable("BLine3", xForecastHiF2_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("BLine4", xForecastLoF2_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image2", xForecastIcon2_D)
                    AxShockwaveFlash4.SetVariable("CLine1", xForecastDay3_D)
                    AxShockwaveFlash4.SetVariable("CLine2", xForecastWx3_D)
                    AxShockwaveFlash4.SetVariable("CLine3", xForecastHiF3_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("CLine4", xForecastLoF3_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image3", xForecastIcon3_D)
                    AxShockwaveFlash4.SetVariable("DLine1", xForecastDay4_D)
                    AxShockwaveFlash4.SetVariable("DLine2", xForecastWx4_D)
                    AxShockwaveFlash4.SetVariable("DLine3", xForecastHiF4_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("DLine4", xForecastLoF4_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image4", xForecastIcon4_D)
                    AxShockwaveFlash4.SetVariable("ELine1", xForecastDay5_D)
                    AxShockwaveFlash4.SetVariable("ELine2", xForecastWx5_D)
                    AxShockwaveFlash4.SetVariable("ELine3", xForecastHiF5_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ELine4", xForecastLoF5_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image5", xForecastIcon5_D)
                    AxShockwaveFlash4.SetVariable("FLine1", xForecastDay6_D)
                    AxShockwaveFlash4.SetVariable("FLine2", xForecastWx6_D)
                    AxShockwaveFlash4.SetVariable("FLine3", xForecastHiF6_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("FLine4", xForecastLoF6_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image6", xForecastIcon6_D)

                    ' When day 7 has no usable name, one is made from day 6. For example, day 6
                    ' "FRI" gives "SAT". The rest of day 7's values are still sent as they are.
                    If Len(xForecastDay7_D) < 2 Then
                        ' Every test reads day 6 rather than day 7, so the assignments never chain
                        ' into each other. If day 6 is not one of these upper-case three-letter
                        ' names, day 7 keeps its short value.
                        If xForecastDay6_D = "SAT" Then xForecastDay7_D = "SUN"
                        If xForecastDay6_D = "SUN" Then xForecastDay7_D = "MON"
                        If xForecastDay6_D = "MON" Then xForecastDay7_D = "TUE"
                        If xForecastDay6_D = "TUE" Then xForecastDay7_D = "WED"
                        If xForecastDay6_D = "WED" Then xForecastDay7_D = "THU"
                        If xForecastDay6_D = "THU" Then xForecastDay7_D = "FRI"
                        If xForecastDay6_D = "FRI" Then xForecastDay7_D = "SAT"

                        AxShockwaveFlash4.SetVariable("GLine1", xForecastDay7_D)
                        AxShockwaveFlash4.SetVariable("GLine2", xForecastWx7_D)
                        AxShockwaveFlash4.SetVariable("GLine3", xForecastHiF7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("GLine4", xForecastLoF7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("Image7", xForecastIcon7_D)
                    Else
                        ' A day 7 name of two or more characters is sent unchanged. This branch
                        ' and the one above set the same five variables and differ only in the
                        ' name fallback.
                        AxShockwaveFlash4.SetVariable("GLine1", xForecastDay7_D)
                        AxShockwaveFlash4.SetVariable("GLine2", xForecastWx7_D)
                        AxShockwaveFlash4.SetVariable("GLine3", xForecastHiF7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("GLine4", xForecastLoF7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("Image7", xForecastIcon7_D)
                    End If

                    AxShockwaveFlash4.Play()
                End If

                If xWeatherType4 = "7DaysC" Then
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = myFlashLocation
                    AxShockwaveFlash4.SetVariable("PageTitle", "Weekly Forecast")
                    AxShockwaveFlash4.SetVariable("ALine1", xForecastDay1_D)
                    AxShockwaveFlash4.SetVariable("ALine2", xForecastWx1_D)
                    AxShockwaveFlash4.SetVariable("ALine3", xForecastHiC1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ALine4", xForecastLoC1_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image1", xForecastIcon1_D)
                    AxShockwaveFlash4.SetVariable("BLine1", xForecastDay2_D)
                    AxShockwaveFlash4.SetVariable("BLine2", xForecastWx2_D)
                    AxShockwaveFlash4.SetVariable("BLine3", xForecastHiC2_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("BLine4", xForecastLoC2_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image2", xForecastIcon2_D)
                    AxShockwaveFlash4.SetVariable("CLine1", xForecastDay3_D)
                    AxShockwaveFlash4.SetVariable("CLine2", xForecastWx3_D)
                    AxShockwaveFlash4.SetVariable("CLine3", xForecastHiC3_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("CLine4", xForecastLoC3_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image3", xForecastIcon3_D)
                    AxShockwaveFlash4.SetVariable("DLine1", xForecastDay4_D)
                    AxShockwaveFlash4.SetVariable("DLine2", xForecastWx4_D)
                    AxShockwaveFlash4.SetVariable("DLine3", xForecastHiC4_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("DLine4", xForecastLoC4_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image4", xForecastIcon4_D)
                    AxShockwaveFlash4.SetVariable("ELine1", xForecastDay5_D)
                    AxShockwaveFlash4.SetVariable("ELine2", xForecastWx5_D)
                    AxShockwaveFlash4.SetVariable("ELine3", xForecastHiC5_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("ELine4", xForecastLoC5_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image5", xForecastIcon5_D)
                    AxShockwaveFlash4.SetVariable("FLine1", xForecastDay6_D)
                    AxShockwaveFlash4.SetVariable("FLine2", xForecastWx6_D)
                    AxShockwaveFlash4.SetVariable("FLine3", xForecastHiC6_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("FLine4", xForecastLoC6_D & Chr(176))
                    AxShockwaveFlash4.SetVariable("Image6", xForecastIcon6_D)

                    ' This is the same day-7 fallback as the Fahrenheit branch, with Celsius highs
                    ' and lows.
                    If Len(xForecastDay7_D) < 2 Then
                        If xForecastDay6_D = "SAT" Then xForecastDay7_D = "SUN"
                        If xForecastDay6_D = "SUN" Then xForecastDay7_D = "MON"
                        If xForecastDay6_D = "MON" Then xForecastDay7_D = "TUE"
                        If xForecastDay6_D = "TUE" Then xForecastDay7_D = "WED"
                        If xForecastDay6_D = "WED" Then xForecastDay7_D = "THU"
                        If xForecastDay6_D = "THU" Then xForecastDay7_D = "FRI"
                        If xForecastDay6_D = "FRI" Then xForecastDay7_D = "SAT"

                        AxShockwaveFlash4.SetVariable("GLine1", xForecastDay7_D)
                        AxShockwaveFlash4.SetVariable("GLine2", xForecastWx7_D)
                        AxShockwaveFlash4.SetVariable("GLine3", xForecastHiC7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("GLine4", xForecastLoC7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("Image7", xForecastIcon7_D)
                    Else
                        AxShockwaveFlash4.SetVariable("GLine1", xForecastDay7_D)
                        AxShockwaveFlash4.SetVariable("GLine2", xForecastWx7_D)
                        AxShockwaveFlash4.SetVariable("GLine3", xForecastHiC7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("GLine4", xForecastLoC7_D & Chr(176))
                        AxShockwaveFlash4.SetVariable("Image7", xForecastIcon7_D)
                    End If

                    AxShockwaveFlash4.Play()
                End If
            End If
        Catch ex As System.Exception
            ' A failure anywhere in rendering, such as a fetch error, a bad time value or a Flash
            ' call throwing, is logged under "DSP_Weather4_2". The movie may then be left stopped
            ' or partly set.
            System.Console.WriteLine(ex.Message)
            xFunctionName = "DSP_Weather4_2"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The display is logged under the campaign name whether or not either stage failed. After
        ' a failed or empty query, that is the name left from the previous call.
        EnterDisplayLog(xCampaignName, xDuration)

        ' The interval is the campaign duration in seconds plus one, converted to milliseconds. A
        ' duration of 10 gives (10 + 1) * 1000 = 11000 ms.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' Enabling the timer starts the countdown, so its first tick comes one interval after this
        ' call returns.
        DisplayTimer.Enabled = True
    End Sub

End Class
