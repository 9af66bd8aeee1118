' Loads one campaign's settings from the database and then fills the third Flash panel with a
' weather page: current conditions, a short-term forecast or a weekly forecast, in Fahrenheit or
' Celsius. The first Try block copies Campaign columns into shared fields. The second Try block
' uses those fields, calls the matching Get…Forecasts_C routine, turns its fields into labelled
' text and icon paths, and pushes them into the Flash movie as variables. The two blocks fail
' separately, and each logs through Main.UpdateStatusLog under its own tag. The display log entry
' and the display timer are always reached at the end, even after an error.
Imports System
Imports System.Data.SqlClient
Imports System.Math
Imports System.DateTime
Imports System.Data
Imports System.Drawing.Graphics
Imports Microsoft.VisualBasic
Partial Public Class Display2
    Inherits System.Windows.Forms.Form


    'Show the weather forecast in the third Flash panel
    Private Sub ShowWeather3()

        ' The panel is made visible before it is sized and loaded, and it stays visible even when
        ' no weather branch below matches.
        AxShockwaveFlash3.Show()

        ' When xDisplayFill is True the control fills its parent and the panel dimensions are
        ' ignored. Otherwise it gets the fixed xDisplayPanelC_W by xDisplayPanelC_H size, anchored
        ' at the top-left corner.
        If xDisplayFill = True Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            ' Docking has to be turned off here, because a docked control would override the Size
            ' and Location set on the next two lines.
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New System.Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New System.Drawing.Point(0, 0)

        End If


        ' SqlDataAdapter.Fill opens a closed connection itself and closes it again afterwards, so
        ' no explicit Open call is needed before the query.
        Dim pCPConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim cnn As New SqlConnection(pCPConnectionString)
        Try
            ' The campaign ID is sent as a named parameter instead of being joined into the SQL
            ' text. CStr turns it into a string before it is bound.
            Dim strSELECT As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaignView As SqlDataAdapter = New SqlDataAdapter(strSELECT, cnn)
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaignView As DataSet = New DataSet
            ' The result is stored in the DataSet under the table name "daCampaignView". Every
            ' lookup below must use that same key.
            daCampaignView.Fill(dsCampaignView, "daCampaignView")
            Dim iCounter As Integer
            iCounter = dsCampaignView.Tables("daCampaignView").Rows.Count
            ' With zero rows nothing is assigned, so every campaign field keeps whatever value it
            ' held from an earlier call. Only row 0 is read when several rows match.
            If iCounter > 0 Then
                ' Each column follows the same pattern: a database NULL becomes a default, and
                ' anything else is converted with CStr. For example, a NULL AdvertiserTitle gives
                ' "", while "Acme" is copied as is.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName3"))
                End If
                ' The AdName column is read twice, once into xCampaignName and once into xAdName.
                ' xCampaignName is the one later passed to EnterDisplayLog.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType3")) Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout"))
                End If

                ' A NULL background colour falls back to "#000000". xPanelC_BGColor is therefore
                ' never empty after a successful read, which matters because it is later assigned
                ' straight to the Flash BGColor.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor"))
                End If
                ' A NULL language defaults to "EN". This method does not read xLanguage3
                ' afterwards.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language3")) Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language3"))
                End If
                ' The weather location is stored for use by the forecast routines. This method
                ' never reads it directly.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("WeatherZipCode3")) Then
                    xWeatherZipCode3 = ""
                Else
                    xWeatherZipCode3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("WeatherZipCode3"))
                End If
                ' xWeatherType3 selects the page in the second Try block. The values it acts on
                ' are 1DayF, 1DayC, 3HoursF, 3HoursC, 7DaysF and 7DaysC, and any other value,
                ' including "", loads no movie at all.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("WeatherType3")) Then
                    xWeatherType3 = ""
                Else
                    xWeatherType3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("WeatherType3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio3"))
                End If
                ' Only values longer than three characters become full paths under the
                ' Manager\Audio folder. For example, "a.mp3" becomes xMapPath &
                ' "\Manager\Audio\a.mp3", while "" or a short value is left unchanged.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

            End If
            ' The connection is closed on the success path here and again in the Catch, because
            ' there is no Finally block.
            cnn.Close()

        Catch ex As Exception
            ' A failure anywhere in the query still leads into the rendering block below, which
            ' then works with whatever field values were already set.
            cnn.Close()
            Console.WriteLine(ex.Message)
            ' The tag "DSP_Weather3_1" marks a database-phase error in the status log. The
            ' rendering phase uses "DSP_Weather3_2".
            xFunctionName = "DSP_Weather3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' The rendering runs in its own Try block, so an error from the Flash control or a
        ' forecast routine is logged separately and does not stop the display log and timer at the
        ' end.
        Try

            ' The movie file comes from the campaign's AdFileName3 column and sits under the
            ' Manager\Flash folder.
            Dim pathWeather As String = xMapPath & "\Manager\Flash\" & xAdFileName3

            ' The background colour is applied before any movie is loaded. It is set even when no
            ' weather type matches.
            AxShockwaveFlash3.BGColor = xPanelC_BGColor


            ' Current conditions are shown for both unit variants. The text below is prepared
            ' once, and then the F or C branch picks which temperature fields to send.
            If xWeatherType3 = "1DayF" Or xWeatherType3 = "1DayC" Then 'Current Conditions
                ' The lines after this call read xIcon_C, the humidity, wind, condition and
                ' forecast high/low fields, and they expect this routine to have filled them.
                GetTodaysForecasts_C()
                ' The bare icon name becomes a full path under Manager\WxIcons, and ".gif" is then
                ' swapped for ".png". For example, "rain.gif" becomes
                ' xMapPath\Manager\WxIcons\rain.png.
                xForecastIcon1_C = xMapPath & "\Manager\WxIcons\" & xIcon_C
                xForecastIcon1_C = Replace(xForecastIcon1_C, ".gif", ".png")

                ' These assignments overwrite the shared fields in place. After this call they
                ' hold labelled text such as "Humidity: 65%" or "Wind (mph): 10 NW" rather than
                ' the raw values.
                xRelativeHumidity_C = "Humidity: " & xRelativeHumidity_C & "%"
                xWindSpeedMPH_C = "Wind (mph): " & xWindSpeedMPH_C & " " & xWindDirectionEng_C
                ' The word "Isolated " is removed from the condition text, so "Isolated Showers"
                ' is shown as "Showers".
                xWx_C = Replace(xWx_C, "Isolated ", "")
                ' Every branch follows the same order: stop the current movie, load the new one,
                ' set its variables, then play. The variables are only set after the Movie
                ' assignment, so they are applied to the movie just loaded.
                If xWeatherType3 = "1DayF" Then
                    AxShockwaveFlash3.Stop()

                    AxShockwaveFlash3.Movie = pathWeather
                    AxShockwaveFlash3.SetVariable("PageTitle", "Current Conditions")
                    ' Chr(176) is the degree sign. For example, a temperature of "72" is shown as
                    ' "72°".
                    AxShockwaveFlash3.SetVariable("ALine1", xTempF_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine2", xForecastHiF1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine3", xForecastLoF1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine4", xWindSpeedMPH_C)
                    AxShockwaveFlash3.SetVariable("ALine5", xRelativeHumidity_C)
                    AxShockwaveFlash3.SetVariable("ALine6", xWx_C)
                    AxShockwaveFlash3.SetVariable("Image1", xForecastIcon1_C)

                    AxShockwaveFlash3.Play()
                End If
                ' The Celsius page uses the C temperature and high/low fields. The wind, humidity,
                ' condition and icon strings are the same ones prepared above for both units.
                If xWeatherType3 = "1DayC" Then
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = pathWeather
                    AxShockwaveFlash3.SetVariable("PageTitle", "Current Conditions")
                    AxShockwaveFlash3.SetVariable("ALine1", xTempC_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine2", xForecastHiC1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine3", xForecastLoC1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine4", xWindSpeedMPH_C)
                    AxShockwaveFlash3.SetVariable("ALine5", xRelativeHumidity_C)
                    AxShockwaveFlash3.SetVariable("ALine6", xWx_C)
                    AxShockwaveFlash3.SetVariable("Image1", xForecastIcon1_C)

                    AxShockwaveFlash3.Play()
                End If

            End If


            ' In the short-term forecast, slots A to G correspond to forecast entries 1 to 7.
            ' Line1 holds the day, Line2 the conditions, Line3 the temperature, Line4 the hour,
            ' and ImageN the icon.
            If xWeatherType3 = "3HoursF" Or xWeatherType3 = "3HoursC" Then
                ' The following lines read xIcon1_C to xIcon7_C, xTime1_C to xTime7_C, the day,
                ' condition and temperature fields, and they expect this routine to have filled
                ' them.
                Get3HourForecasts_C()
                ' Each of the seven icon names gets the same WxIcons folder prefix. The .gif to
                ' .png swap that follows works on the whole path string.
                xIcon1_C = xMapPath & "\Manager\WxIcons\" & xIcon1_C
                xIcon2_C = xMapPath & "\Manager\WxIcons\" & xIcon2_C
                xIcon3_C = xMapPath & "\Manager\WxIcons\" & xIcon3_C
                xIcon4_C = xMapPath & "\Manager\WxIcons\" & xIcon4_C
                xIcon5_C = xMapPath & "\Manager\WxIcons\" & xIcon5_C
                xIcon6_C = xMapPath & "\Manager\WxIcons\" & xIcon6_C
                xIcon7_C = xMapPath & "\Manager\WxIcons\" & xIcon7_C

                xIcon1_C = Replace(xIcon1_C, ".gif", ".png")
                xIcon2_C = Replace(xIcon2_C, ".gif", ".png")
                xIcon3_C = Replace(xIcon3_C, ".gif", ".png")
                xIcon4_C = Replace(xIcon4_C, ".gif", ".png")
                xIcon5_C = Replace(xIcon5_C, ".gif", ".png")
                xIcon6_C = Replace(xIcon6_C, ".gif", ".png")
                xIcon7_C = Replace(xIcon7_C, ".gif", ".png")

                ' DatePart takes the 0-23 hour from each time value, and the value is then
                ' rewritten as 12-hour text. For example, 0 gives "12AM", 9 gives "9AM", 12 gives
                ' "12PM" and 15 gives "3PM".
                Dim iHour As Integer
                iHour = DatePart("h", xTime1_C)
                If iHour < 12 Then
                    xTime1_C = If(iHour = 0, 12, iHour) & "AM"
                End If
                ' The two conditions cannot both be true, so exactly one label is written.
                ' Afterwards the field holds only the hour label, not the original time.
                If iHour >= 12 Then
                    xTime1_C = If(iHour = 12, 12, iHour - 12) & "PM"
                End If

                iHour = DatePart("h", xTime2_C)
                If iHour < 12 Then
                    xTime2_C = If(iHour = 0, 12, iHour) & "AM"
                End If
                If iHour >= 12 Then
                    xTime2_C = If(iHour = 12, 12, iHour - 12) & "PM"
                End If

                iHour = DatePart("h", xTime3_C)
                If iHour < 12 Then
                    xTime3_C = If(iHour = 0, 12, iHour) & "AM"
                End If
                If iHour >= 12 Then
                    xTime3_C = If(iHour = 12, 12, iHour - 12) & "PM"
                End If

                iHour = DatePart("h", xTime4_C)
                If iHour < 12 Then
                    xTime4_C = If(iHour = 0, 12, iHour) & "AM"
                End If
                If iHour >= 12 Then
                    xTime4_C = If(iHour = 12, 12, iHour - 12) & "PM"
                End If

                iHour = DatePart("h", xTime5_C)
                If iHour < 12 Then
                    xTime5_C = If(iHour = 0, 12, iHour) & "AM"
                End If
                If iHour >= 12 Then
                    xTime5_C = If(iHour = 12, 12, iHour - 12) & "PM"
                End If

                iHour = DatePart("h", xTime6_C)
                If iHour < 12 Then
                    xTime6_C = If(iHour = 0, 12, iHour) & "AM"
                End If
                If iHour >= 12 Then
                    xTime6_C = If(iHour = 12, 12, iHour - 12) & "PM"
                End If

                iHour = DatePart("h", xTime7_C)
                If iHour < 12 Then
                    xTime7_C = If(iHour = 0, 12, iHour) & "AM"
                End If
                If iHour >= 12 Then
                    xTime7_C = If(iHour = 12, 12, iHour - 12) & "PM"
                End If

                ' The Fahrenheit variant sends xTempF1_C to xTempF7_C. Everything else matches the
                ' Celsius block below.
                If xWeatherType3 = "3HoursF" Then
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = pathWeather
                    AxShockwaveFlash3.SetVariable("PageTitle", "Short Term Forecast")
                    ' Day names are upper-cased only for this page. The weekly page sends them
                    ' unchanged.
                    AxShockwaveFlash3.SetVariable("ALine1", UCase(xDay1_C))
                    AxShockwaveFlash3.SetVariable("ALine2", xWx1_C)
                    AxShockwaveFlash3.SetVariable("ALine3", xTempF1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine4", xTime1_C)
                    AxShockwaveFlash3.SetVariable("Image1", xIcon1_C)

                    AxShockwaveFlash3.SetVariable("BLine1", UCase(xDay2_C))
                    AxShockwaveFlash3.SetVariable("BLine2", xWx2_C)
                    AxShockwaveFlash3.SetVariable("BLine3", xTempF2_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("BLine4", xTime2_C)
                    AxShockwaveFlash3.SetVariable("Image2", xIcon2_C)

                    AxShockwaveFlash3.SetVariable("CLine1", UCase(xDay3_C))
                    AxShockwaveFlash3.SetVariable("CLine2", xWx3_C)
                    AxShockwaveFlash3.SetVariable("CLine3", xTempF3_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("CLine4", xTime3_C)
                    AxShockwaveFlash3.SetVariable("Image3", xIcon3_C)

                    AxShockwaveFlash3.SetVariable("DLine1", UCase(xDay4_C))
                    AxShockwaveFlash3.SetVariable("DLine2", xWx4_C)
                    AxShockwaveFlash3.SetVariable("DLine3", xTempF4_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("DLine4", xTime4_C)
                    AxShockwaveFlash3.SetVariable("Image4", xIcon4_C)

                    AxShockwaveFlash3.SetVariable("ELine1", UCase(xDay5_C))
                    AxShockwaveFlash3.SetVariable("ELine2", xWx5_C)
                    AxShockwaveFlash3.SetVariable("ELine3", xTempF5_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ELine4", xTime5_C)
                    AxShockwaveFlash3.SetVariable("Image5", xIcon5_C)

                    AxShockwaveFlash3.SetVariable("FLine1", UCase(xDay6_C))
                    AxShockwaveFlash3.SetVariable("FLine2", xWx6_C)
                    AxShockwaveFlash3.SetVariable("FLine3", xTempF6_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("FLine4", xTime6_C)
                    AxShockwaveFlash3.SetVariable("Image6", xIcon6_C)


                    ' A seventh day name shorter than two characters means there is no seventh
                    ' entry. Every G line and Image7 is then cleared, so the previous movie's
                    ' values do not carry over into that slot.
                    If Len(xDay7_C) < 2 Then


                        AxShockwaveFlash3.SetVariable("GLine1", "")
                        AxShockwaveFlash3.SetVariable("GLine2", "")
                        AxShockwaveFlash3.SetVariable("GLine3", "")
                        AxShockwaveFlash3.SetVariable("GLine4", "")
                        AxShockwaveFlash3.SetVariable("Image7", "")
                    Else

                        AxShockwaveFlash3.SetVariable("GLine1", UCase(xDay7_C))
                        AxShockwaveFlash3.SetVariable("GLine2", xWx7_C)
                        AxShockwaveFlash3.SetVariable("GLine3", xTempF7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("GLine4", xTime7_C)
                        AxShockwaveFlash3.SetVariable("Image7", xIcon7_C)
                    End If

                    AxShockwaveFlash3.Play()
                End If

                ' The Celsius variant sends xTempC1_C to xTempC7_C, with the same day, condition,
                ' hour and icon values as the Fahrenheit block.
                If xWeatherType3 = "3HoursC" Then
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = pathWeather
                    AxShockwaveFlash3.SetVariable("PageTitle", "Short Term Forecast")
                    AxShockwaveFlash3.SetVariable("ALine1", UCase(xDay1_C))
                    AxShockwaveFlash3.SetVariable("ALine2", xWx1_C)
                    AxShockwaveFlash3.SetVariable("ALine3", xTempC1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine4", xTime1_C)
                    AxShockwaveFlash3.SetVariable("Image1", xIcon1_C)

                    AxShockwaveFlash3.SetVariable("BLine1", UCase(xDay2_C))
                    AxShockwaveFlash3.SetVariable("BLine2", xWx2_C)
                    AxShockwaveFlash3.SetVariable("BLine3", xTempC2_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("BLine4", xTime2_C)
                    AxShockwaveFlash3.SetVariable("Image2", xIcon2_C)

                    AxShockwaveFlash3.SetVariable("CLine1", UCase(xDay3_C))
                    AxShockwaveFlash3.SetVariable("CLine2", xWx3_C)
                    AxShockwaveFlash3.SetVariable("CLine3", xTempC3_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("CLine4", xTime3_C)
                    AxShockwaveFlash3.SetVariable("Image3", xIcon3_C)

                    AxShockwaveFlash3.SetVariable("DLine1", UCase(xDay4_C))
                    AxShockwaveFlash3.SetVariable("DLine2", xWx4_C)
                    AxShockwaveFlash3.SetVariable("DLine3", xTempC4_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("DLine4", xTime4_C)
                    AxShockwaveFlash3.SetVariable("Image4", xIcon4_C)

                    AxShockwaveFlash3.SetVariable("ELine1", UCase(xDay5_C))
                    AxShockwaveFlash3.SetVariable("ELine2", xWx5_C)
                    AxShockwaveFlash3.SetVariable("ELine3", xTempC5_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ELine4", xTime5_C)
                    AxShockwaveFlash3.SetVariable("Image5", xIcon5_C)

                    AxShockwaveFlash3.SetVariable("FLine1", UCase(xDay6_C))
                    AxShockwaveFlash3.SetVariable("FLine2", xWx6_C)
                    AxShockwaveFlash3.SetVariable("FLine3", xTempC6_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("FLine4", xTime6_C)
                    AxShockwaveFlash3.SetVariable("Image6", xIcon6_C)


                    ' The seventh slot is blanked under the same under-two-characters rule as the
                    ' Fahrenheit page.
                    If Len(xDay7_C) < 2 Then


                        AxShockwaveFlash3.SetVariable("GLine1", "")
                        AxShockwaveFlash3.SetVariable("GLine2", "")
                        AxShockwaveFlash3.SetVariable("GLine3", "")
                        AxShockwaveFlash3.SetVariable("GLine4", "")
                        AxShockwaveFlash3.SetVariable("Image7", "")
                    Else

                        AxShockwaveFlash3.SetVariable("GLine1", UCase(xDay7_C))
                        AxShockwaveFlash3.SetVariable("GLine2", xWx7_C)
                        AxShockwaveFlash3.SetVariable("GLine3", xTempC7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("GLine4", xTime7_C)
                        AxShockwaveFlash3.SetVariable("Image7", xIcon7_C)
                    End If

                    AxShockwaveFlash3.Play()
                End If

            End If

            ' In the weekly page, slots A to G correspond to days 1 to 7. Line1 holds the day,
            ' Line2 the conditions, Line3 the high, Line4 the low, and ImageN the icon.
            If xWeatherType3 = "7DaysF" Or xWeatherType3 = "7DaysC" Then
                ' The following lines read xForecastDay1_C to xForecastDay7_C, the condition,
                ' high/low and icon fields, and they expect this routine to have filled them.
                Get7DaysForecasts_C()
                ' The forecast icon names get the WxIcons folder prefix and then the .png
                ' extension, in the same way as on the other pages.
                xForecastIcon1_C = xMapPath & "\Manager\WxIcons\" & xForecastIcon1_C
                xForecastIcon2_C = xMapPath & "\Manager\WxIcons\" & xForecastIcon2_C
                xForecastIcon3_C = xMapPath & "\Manager\WxIcons\" & xForecastIcon3_C
                xForecastIcon4_C = xMapPath & "\Manager\WxIcons\" & xForecastIcon4_C
                xForecastIcon5_C = xMapPath & "\Manager\WxIcons\" & xForecastIcon5_C
                xForecastIcon6_C = xMapPath & "\Manager\WxIcons\" & xForecastIcon6_C
                xForecastIcon7_C = xMapPath & "\Manager\WxIcons\" & xForecastIcon7_C

                xForecastIcon1_C = Replace(xForecastIcon1_C, ".gif", ".png")
                xForecastIcon2_C = Replace(xForecastIcon2_C, ".gif", ".png")
                xForecastIcon3_C = Replace(xForecastIcon3_C, ".gif", ".png")
                xForecastIcon4_C = Replace(xForecastIcon4_C, ".gif", ".png")
                xForecastIcon5_C = Replace(xForecastIcon5_C, ".gif", ".png")
                xForecastIcon6_C = Replace(xForecastIcon6_C, ".gif", ".png")
                xForecastIcon7_C = Replace(xForecastIcon7_C, ".gif", ".png")
                ' The Fahrenheit weekly page uses the HiF and LoF fields for every day.
                If xWeatherType3 = "7DaysF" Then
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = pathWeather
                    AxShockwaveFlash3.SetVariable("PageTitle", "Weekly Forecast")
                    ' The day names are passed through unchanged. The seventh-day fallback below
                    ' assumes they are the uppercase three-letter forms it compares against.
                    AxShockwaveFlash3.SetVariable("ALine1", xForecastDay1_C)
                    AxShockwaveFlash3.SetVariable("ALine2", xForecastWx1_C)
                    AxShockwaveFlash3.SetVariable("ALine3", xForecastHiF1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine4", xForecastLoF1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image1", xForecastIcon1_C)

                    AxShockwaveFlash3.SetVariable("BLine1", xForecastDay2_C)
                    AxShockwaveFlash3.SetVariable("BLine2", xForecastWx2_C)
                    AxShockwaveFlash3.SetVariable("BLine3", xForecastHiF2_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("BLine4", xForecastLoF2_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image2", xForecastIcon2_C)

                    AxShockwaveFlash3.SetVariable("CLine1", xForecastDay3_C)
                    AxShockwaveFlash3.SetVariable("CLine2", xForecastWx3_C)
                    AxShockwaveFlash3.SetVariable("CLine3", xForecastHiF3_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("CLine4", xForecastLoF3_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image3", xForecastIcon3_C)

                    AxShockwaveFlash3.SetVariable("DLine1", xForecastDay4_C)
                    AxShockwaveFlash3.SetVariable("DLine2", xForecastWx4_C)
                    AxShockwaveFlash3.SetVariable("DLine3", xForecastHiF4_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("DLine4", xForecastLoF4_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image4", xForecastIcon4_C)

                    AxShockwaveFlash3.SetVariable("ELine1", xForecastDay5_C)
                    AxShockwaveFlash3.SetVariable("ELine2", xForecastWx5_C)
                    AxShockwaveFlash3.SetVariable("ELine3", xForecastHiF5_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ELine4", xForecastLoF5_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image5", xForecastIcon5_C)

                    AxShockwaveFlash3.SetVariable("FLine1", xForecastDay6_C)
                    AxShockwaveFlash3.SetVariable("FLine2", xForecastWx6_C)
                    AxShockwaveFlash3.SetVariable("FLine3", xForecastHiF6_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("FLine4", xForecastLoF6_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image6", xForecastIcon6_C)


                    ' When the seventh day name is missing or a single character, it is worked out
                    ' from day 6. For example, day 6 "FRI" gives day 7 "SAT", and "SAT" wraps
                    ' round to "SUN". The rest of the seventh slot is still sent as usual.
                    If Len(xForecastDay7_C) < 2 Then
                        ' Each If tests day 6, not day 7, so setting day 7 cannot trigger a later
                        ' If. If day 6 matches none of the seven names, day 7 keeps its short
                        ' value.
                        If xForecastDay6_C = "SAT" Then
                            xForecastDay7_C = "SUN"
                        End If
                        If xForecastDay6_C = "SUN" Then
                            xForecastDay7_C = "MON"
                        End If
                        If xForecastDay6_C = "MON" Then
                            xForecastDay7_C = "TUE"
                        End If
                        If xForecastDay6_C = "TUE" Then
                            xForecastDay7_C = "WED"
                        End If
                        If xForecastDay6_C = "WED" Then
                            xForecastDay7_C = "THU"
                        End If
                        If xForecastDay6_C = "THU" Then
                            xForecastDay7_C = "FRI"
                        End If
                        If xForecastDay6_C = "FRI" Then
                            xForecastDay7_C = "SAT"
                        End If

                        AxShockwaveFlash3.SetVariable("GLine1", xForecastDay7_C)
                        AxShockwaveFlash3.SetVariable("GLine2", xForecastWx7_C)
                        AxShockwaveFlash3.SetVariable("GLine3", xForecastHiF7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("GLine4", xForecastLoF7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("Image7", xForecastIcon7_C)
                    Else

                        ' A proper seventh day name is sent as delivered. Both paths write the
                        ' same five variables.
                        AxShockwaveFlash3.SetVariable("GLine1", xForecastDay7_C)
                        AxShockwaveFlash3.SetVariable("GLine2", xForecastWx7_C)
                        AxShockwaveFlash3.SetVariable("GLine3", xForecastHiF7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("GLine4", xForecastLoF7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("Image7", xForecastIcon7_C)
                    End If
                    AxShockwaveFlash3.Play()
                End If

                ' The Celsius weekly page uses the HiC and LoC fields and follows the same
                ' seventh-day rule.
                If xWeatherType3 = "7DaysC" Then
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = pathWeather
                    AxShockwaveFlash3.SetVariable("PageTitle", "Weekly Forecast")
                    AxShockwaveFlash3.SetVariable("ALine1", xForecastDay1_C)
                    AxShockwaveFlash3.SetVariable("ALine2", xForecastWx1_C)
                    AxShockwaveFlash3.SetVariable("ALine3", xForecastHiC1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ALine4", xForecastLoC1_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image1", xForecastIcon1_C)

                    AxShockwaveFlash3.SetVariable("BLine1", xForecastDay2_C)
                    AxShockwaveFlash3.SetVariable("BLine2", xForecastWx2_C)
                    AxShockwaveFlash3.SetVariable("BLine3", xForecastHiC2_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("BLine4", xForecastLoC2_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image2", xForecastIcon2_C)

                    AxShockwaveFlash3.SetVariable("CLine1", xForecastDay3_C)
                    AxShockwaveFlash3.SetVariable("CLine2", xForecastWx3_C)
                    AxShockwaveFlash3.SetVariable("CLine3", xForecastHiC3_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("CLine4", xForecastLoC3_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image3", xForecastIcon3_C)

                    AxShockwaveFlash3.SetVariable("DLine1", xForecastDay4_C)
                    AxShockwaveFlash3.SetVariable("DLine2", xForecastWx4_C)
                    AxShockwaveFlash3.SetVariable("DLine3", xForecastHiC4_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("DLine4", xForecastLoC4_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image4", xForecastIcon4_C)

                    AxShockwaveFlash3.SetVariable("ELine1", xForecastDay5_C)
                    AxShockwaveFlash3.SetVariable("ELine2", xForecastWx5_C)
                    AxShockwaveFlash3.SetVariable("ELine3", xForecastHiC5_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("ELine4", xForecastLoC5_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image5", xForecastIcon5_C)

                    AxShockwaveFlash3.SetVariable("FLine1", xForecastDay6_C)
                    AxShockwaveFlash3.SetVariable("FLine2", xForecastWx6_C)
                    AxShockwaveFlash3.SetVariable("FLine3", xForecastHiC6_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("FLine4", xForecastLoC6_C & Chr(176))
                    AxShockwaveFlash3.SetVariable("Image6", xForecastIcon6_C)


                    ' The day-7 name is derived from day 6 here exactly as on the Fahrenheit page,
                    ' for example "WED" gives "THU".
                    If Len(xForecastDay7_C) < 2 Then
                        If xForecastDay6_C = "SAT" Then
                            xForecastDay7_C = "SUN"
                        End If
                        If xForecastDay6_C = "SUN" Then
                            xForecastDay7_C = "MON"
                        End If
                        If xForecastDay6_C = "MON" Then
                            xForecastDay7_C = "TUE"
                        End If
                        If xForecastDay6_C = "TUE" Then
                            xForecastDay7_C = "WED"
                        End If
                        If xForecastDay6_C = "WED" Then
                            xForecastDay7_C = "THU"
                        End If
                        If xForecastDay6_C = "THU" Then
                            xForecastDay7_C = "FRI"
                        End If
                        If xForecastDay6_C = "FRI" Then
                            xForecastDay7_C = "SAT"
                        End If

                        AxShockwaveFlash3.SetVariable("GLine1", xForecastDay7_C)
                        AxShockwaveFlash3.SetVariable("GLine2", xForecastWx7_C)
                        AxShockwaveFlash3.SetVariable("GLine3", xForecastHiC7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("GLine4", xForecastLoC7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("Image7", xForecastIcon7_C)
                    Else

                        AxShockwaveFlash3.SetVariable("GLine1", xForecastDay7_C)
                        AxShockwaveFlash3.SetVariable("GLine2", xForecastWx7_C)
                        AxShockwaveFlash3.SetVariable("GLine3", xForecastHiC7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("GLine4", xForecastLoC7_C & Chr(176))
                        AxShockwaveFlash3.SetVariable("Image7", xForecastIcon7_C)
                    End If
                    AxShockwaveFlash3.Play()
                End If
            End If


        Catch ex As Exception
            ' A rendering error can leave the movie stopped or only partly filled with variables.
            ' Execution then continues to the log entry and timer below.
            Console.WriteLine(ex.Message)
            ' The tag "DSP_Weather3_2" separates rendering failures from the database failures
            ' logged as "DSP_Weather3_1".
            xFunctionName = "DSP_Weather3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        'Update the DisplayLog
        EnterDisplayLog(xCampaignName, xDuration)
        ' The interval is one second longer than the campaign duration, in milliseconds. For
        ' example, an xDuration of 10 gives (10 + 1) * 1000 = 11000.
        DisplayTimer.Interval = ((xDuration + 1) * 1000)
        ' The timer is enabled only after the log entry and the new interval are set, so the
        ' interval counts from the point this page was set up.
        DisplayTimer.Enabled = True

    End Sub


End Class
