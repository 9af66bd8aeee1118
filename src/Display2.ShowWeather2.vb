' Loads one campaign's row from the Campaign table into form-wide fields, then renders a weather
' page in the AxShockwaveFlash2 player according to the campaign's weather type, and finally logs
' the display and arms DisplayTimer. Data moves from the database into shared x-prefixed fields,
' then through a forecast fetch routine into the _B fields, and from those fields into named Flash
' variables before the movie plays. The weather type is cleared before the query, so a missing row
' or a database error leaves no rendering branch selected. Each stage catches and logs its own
' errors under a distinct tag, so the timer is still armed when loading or rendering fails.
Imports System
Imports System.Data.SqlClient
Imports System.Management
Imports System.IO
Imports System.Security.Cryptography
Imports EACompression
Partial Public Class Display2
    Inherits System.Windows.Forms.Form
#Region "Various Functions"
    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads xCampaignID, xMapPath, xDuration and the
    ''' panel settings, and writes its results into shared fields and the Flash control. Only the
    ''' six weather type strings tested below produce a page. Any other value shows the player and
    ''' sets its background, but loads no movie here.
    ''' </summary>
    Private Sub ShowWeather2()
        ' Purpose: To show Weather on AxShockwaveFlash2 on the bottom Right Panel of Screen
        ' Show process
        AxShockwaveFlash2.Show()

        'Adjust the Panel Size
        If xDisplayFill = True Then
            ' Fill ignores the configured panel size and stretches the player over its parent
            ' container.
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            ' Docking is cleared before the size is set, because a Fill dock would override an
            ' explicit size. The player then takes the panel B width and height and is pinned to
            ' its parent's top-left corner.
            AxShockwaveFlash2.Dock = DockStyle.None
            AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New Point(0, 0)
        End If

        '1) OPEN DATA CONNECTION
        '------------------------
        Dim cnString1 As String = My.Settings.ixsaVexConnectionString
        ' The connection is never opened explicitly. SqlDataAdapter.Fill opens a closed connection
        ' and closes it again when it is done, so the Close calls below act on a connection that
        ' is already closed.
        Dim cn1 As New SqlConnection(cnString1)
        ' Cleared first, so a campaign row that is not loaded below renders no weather.
        xWeatherType2 = ""
        'The Execution of the SQL Query
        '------------------------------
        Try
            'Create SQL Query
            '----------------------------
            Dim Query1 As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            ' SELECT * pulls every column, but only the named columns read below are used. Only
            ' the first row returned is read, so if several rows share the ID, the rest are
            ' ignored.
            Dim da1 As New SqlDataAdapter(Query1, cn1)
            ' The ID is passed as a string, so AddWithValue types the parameter as NVarChar, and
            ' the server converts it to compare it with CampaignID.
            da1.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds1 As New DataSet
            Dim NRows1 As Integer
            ' daCampaignView is only a label inside the DataSet. Every read below must use the
            ' same name, or Tables() returns Nothing.
            da1.Fill(ds1, "daCampaignView")
            ' Now, we have the dataset
            ' The number of rows in the table
            '--------------------------------
            NRows1 = ds1.Tables("daCampaignView").Rows.Count
            ' With no matching campaign row nothing below is assigned, and the weather type
            ' cleared above stays empty.
            If NRows1 > 0 Then
                '----- Get AdvertiserTitle
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    ' Each column follows the same pattern: DBNull becomes a default, and any
                    ' other value is assigned directly, relying on its conversion to the field's
                    ' type. A null column and an empty one end up looking the same.
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                '----- Get AdFileName2
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = ds1.Tables("daCampaignView").Rows(0).Item("AdFileName2")
                End If
                '----- Get AdName, but used for Campaign Name (field name is different)
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    ' AdName feeds both xCampaignName and xAdName, so once a row loads, the two
                    ' fields always hold the same text.
                    xCampaignName = ""
                Else
                    xCampaignName = ds1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                '----- Get AdName
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = ds1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                '----- Get MediaType2
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("MediaType2")) Then
                    xMediaType2 = ""
                Else
                    xMediaType2 = ds1.Tables("daCampaignView").Rows(0).Item("MediaType2")
                End If
                '----- Get Template
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = ds1.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                '----- Get Layout
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = ds1.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                '----- Get PanelB_BGColor
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")) Then
                    ' A null background falls back to black, in the #RRGGBB form that is later
                    ' handed to the player's BGColor.
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = ds1.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")
                End If
                '----- Get Language2
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Language2")) Then
                    ' A null language falls back to EN. The value is stored in the shared field
                    ' and is not read anywhere else in this method.
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = ds1.Tables("daCampaignView").Rows(0).Item("Language2")
                End If
                '----- Get WeatherZipCode2
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("WeatherZipCode2")) Then
                    ' A null zip code becomes an empty string. The zip is only stored here and is
                    ' not passed to any call in this method.
                    xWeatherZipCode2 = ""
                Else
                    xWeatherZipCode2 = ds1.Tables("daCampaignView").Rows(0).Item("WeatherZipCode2")
                End If
                '----- Get WeatherType2
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("WeatherType2")) Then
                    xWeatherType2 = ""
                Else
                    ' The stored type must equal one of the six strings tested further down, such
                    ' as 7DaysF, for anything to render.
                    xWeatherType2 = ds1.Tables("daCampaignView").Rows(0).Item("WeatherType2")
                End If
                '----- Get Audio2
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Audio2")) Then
                    xAudio2 = ""
                Else
                    xAudio2 = ds1.Tables("daCampaignView").Rows(0).Item("Audio2")
                End If
                ' Audio names longer than three characters become full paths; for example, a.mp3
                ' becomes xMapPath\Manager\Audio\a.mp3. An empty or very short value is left as it
                ' was.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2
            End If
            'GET out from data table
            cn1.Close()
        Catch ex As Exception
            ' A database failure is logged and swallowed. The weather type cleared above stays
            ' empty, so nothing below renders.
            cn1.Close()
            ' The error text goes to the console and to the status log under DSP_Weather2_1. That
            ' tag separates database failures from the rendering failures logged as DSP_Weather2_2
            ' below.
            Console.WriteLine(ex.Message)
            'UPDATE Status Log
            xFunctionName = "DSP_Weather2_1"
            xValue = "Error: " & ex.Message
            ' The tag and message are staged in the shared xFunctionName and xValue fields before
            ' being passed, so those fields hold the last logged error afterwards.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '-------------------------- Initialize FLASH Template--------------------------------------
        Try
            ' The movie file comes from the campaign's AdFileName2. When no row loaded,
            ' xAdFileName2 still holds whatever it held before this call.
            Dim FlashPath As String = xMapPath & "\Manager\Flash\" & xAdFileName2
            ' The color is applied before any branch runs, so the background changes even when the
            ' weather type matches no branch.
            AxShockwaveFlash2.BGColor = xPanelB_BGColor    'Note that the colors are declared in the Panel, not in the flash file.
            ' Each pair of weather types shares one fetch and one block of formatting, and the
            ' inner tests pick the Fahrenheit or Celsius fields. The three outer tests are
            ' separate Ifs, but because the type holds a single value, at most one of them runs.
            If xWeatherType2 = "1DayF" Or xWeatherType2 = "1DayC" Then
                ' The fetch runs before any _B field is read. The lines below work on whatever
                ' values those fields hold once it returns.
                GetTodaysForecasts_B()  'Get Cunditions data to xTempF_B, xTempC_B, xWindSpeedMPH_B, xWindDirectionEng_B, xWx_B 
                'Set xIcon_B to full path
                xForecastIcon1_B = xMapPath & "\Manager\WxIcons\" & xIcon_B
                ' The icon name becomes a full path, and every .gif in that path changes to .png
                ' under a binary, case-sensitive match. For example, sun.gif becomes
                ' xMapPath\Manager\WxIcons\sun.png, while a name ending in .GIF keeps its
                ' extension.
                xForecastIcon1_B = Replace(xForecastIcon1_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                ' The humidity and wind fields are overwritten in place with their display labels.
                ' For example, 65 becomes Humidity: 65%, and a speed of 10 from NW becomes Wind
                ' (mph): 10 NW.
                xRelativeHumidity_B = "Humidity: " & xRelativeHumidity_B & _
                "%"
                xWindSpeedMPH_B = "Wind (mph): " & xWindSpeedMPH_B & " " & xWindDirectionEng_B
                ' Removes the exact word Isolated and its trailing space, so Isolated
                ' Thunderstorms shows as Thunderstorms. Other casings are left untouched.
                xWx_B = Replace(xWx_B, "Isolated ", "", 1, -1, CompareMethod.Binary)
                'Fahrenheit
                If xWeatherType2 = "1DayF" Then
                    ' The player is stopped before the movie path changes and the variables are
                    ' set, then Play starts it. Every rendering block below repeats this Stop,
                    ' Movie, SetVariable, Play order.
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = FlashPath
                    AxShockwaveFlash2.SetVariable("PageTitle", "Current Conditions")
                    ' Chr(176) appends character 176, the degree sign in the Windows Latin code
                    ' page, so a temperature of 72 is shown as 72°.
                    AxShockwaveFlash2.SetVariable("ALine1", xTempF_B & _
                    Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine2", xForecastHiF1_B & _
                       Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine3", xForecastLoF1_B & _
                       Chr(176))
                    ' ALine4 to ALine6 receive the prebuilt wind and humidity labels and the
                    ' cleaned conditions text. Image1 receives the full .png icon path.
                    AxShockwaveFlash2.SetVariable("ALine4", xWindSpeedMPH_B)
                    AxShockwaveFlash2.SetVariable("ALine5", xRelativeHumidity_B)
                    AxShockwaveFlash2.SetVariable("ALine6", xWx_B)
                    AxShockwaveFlash2.SetVariable("Image1", xForecastIcon1_B)
                    AxShockwaveFlash2.Play()
                End If
                'Celcius
                If xWeatherType2 = "1DayC" Then
                    ' Sends the same variable names as the Fahrenheit block, with only the
                    ' temperature sources switched, so one Flash template serves both units.
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = FlashPath
                    AxShockwaveFlash2.SetVariable("PageTitle", "Current Conditions")
                    AxShockwaveFlash2.SetVariable("ALine1", xTempC_B & _
                    Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine2", xForecastHiC1_B & _
                      Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine3", xForecastLoC1_B & _
                       Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine4", xWindSpeedMPH_B)
                    AxShockwaveFlash2.SetVariable("ALine5", xRelativeHumidity_B)
                    AxShockwaveFlash2.SetVariable("ALine6", xWx_B)
                    AxShockwaveFlash2.SetVariable("Image1", xForecastIcon1_B)
                    AxShockwaveFlash2.Play()
                End If
            End If

            ' Prepares seven three-hour slots. Each slot's icon and time are rewritten in place
            ' before either unit block reads them.
            If xWeatherType2 = "3HoursF" Or xWeatherType2 = "3HoursC" Then
                Get3HourForecasts_B()  'Get 3hour Forecast data
                'Icon path id needed.
                xIcon1_B = xMapPath & "\Manager\WxIcons\" & xIcon1_B
                ' Uses the same path prefix and .gif to .png rewrite as the one-day branch,
                ' applied to all seven slot icons.
                xIcon2_B = xMapPath & "\Manager\WxIcons\" & xIcon2_B
                xIcon3_B = xMapPath & "\Manager\WxIcons\" & xIcon3_B
                xIcon4_B = xMapPath & "\Manager\WxIcons\" & xIcon4_B
                xIcon5_B = xMapPath & "\Manager\WxIcons\" & xIcon5_B
                xIcon6_B = xMapPath & "\Manager\WxIcons\" & xIcon6_B
                xIcon7_B = xMapPath & "\Manager\WxIcons\" & xIcon7_B
                xIcon1_B = Replace(xIcon1_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xIcon2_B = Replace(xIcon2_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xIcon3_B = Replace(xIcon3_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xIcon4_B = Replace(xIcon4_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xIcon5_B = Replace(xIcon5_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xIcon6_B = Replace(xIcon6_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xIcon7_B = Replace(xIcon7_B, ".gif", ".png", 1, -1, CompareMethod.Binary)

                ' Transform the time datatime into "h", just using the hour
                Dim i As Integer
                ' DatePart reads the slot's time as a date and returns its hour, from 0 to 23. A
                ' value that cannot be read as a date throws, which sends control to the catch
                ' below and skips the rest of rendering.
                i = DatePart("h", xTime1_B)
                If i < 12 Then
                    ' Hours 0 to 11 map to AM, with midnight shown as 12; for example, 0 gives
                    ' 12AM and 9 gives 9AM. From here on, the field holds this label instead of a
                    ' time.
                    xTime1_B = If(i = 0, 12, i) & "AM"
                End If
                If i >= 12 Then
                    ' Hours 12 to 23 map to PM, with noon kept as 12 and later hours reduced by
                    ' 12; for example, 12 gives 12PM and 15 gives 3PM. Both tests read i rather
                    ' than the rewritten field, so only one assignment applies to each slot.
                    xTime1_B = If(i = 12, 12, i - 12) & "PM"
                End If
                ' Slots 2 to 7 repeat the same conversion, so any change to the format has to be
                ' made in all seven copies.
                i = DatePart("h", xTime2_B)
                If i < 12 Then
                    xTime2_B = If(i = 0, 12, i) & "AM"
                End If
                If i >= 12 Then
                    xTime2_B = If(i = 12, 12, i - 12) & "PM"
                End If
                i = DatePart("h", xTime3_B)
                If i < 12 Then
                    xTime3_B = If(i = 0, 12, i) & "AM"
                End If
                If i >= 12 Then
                    xTime3_B = If(i = 12, 12, i - 12) & "PM"
                End If
                i = DatePart("h", xTime4_B)
                If i < 12 Then
                    xTime4_B = If(i = 0, 12, i) & "AM"
                End If
                If i >= 12 Then
                    xTime4_B = If(i = 12, 12, i - 12) & "PM"
                End If
                i = DatePart("h", xTime5_B)
                If i < 12 Then
                    xTime5_B = If(i = 0, 12, i) & "AM"
                End If
                If i >= 12 Then
                    xTime5_B = If(i = 12, 12, i - 12) & "PM"
                End If
                i = DatePart("h", xTime6_B)
                If i < 12 Then
                    xTime6_B = If(i = 0, 12, i) & "AM"
                End If
                If i >= 12 Then
                    xTime6_B = If(i = 12, 12, i - 12) & "PM"
                End If
                i = DatePart("h", xTime7_B)
                If i < 12 Then
                    xTime7_B = If(i = 0, 12, i) & "AM"
                End If
                If i >= 12 Then
                    xTime7_B = If(i = 12, 12, i - 12) & "PM"
                End If
                'Fahrenheit
                If xWeatherType2 = "3HoursF" Then
                    ' Slots A to G map to the template variables ALine1 through GLine4 and Image1
                    ' through Image7. Line1 is the upper-cased day (Mon becomes MON), Line2 the
                    ' conditions, Line3 the temperature with a degree sign and Line4 the hour
                    ' label.
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = FlashPath
                    AxShockwaveFlash2.SetVariable("PageTitle", "Short Term Forecast")
                    AxShockwaveFlash2.SetVariable("ALine1", UCase(xDay1_B))
                    AxShockwaveFlash2.SetVariable("ALine2", xWx1_B)
                    AxShockwaveFlash2.SetVariable("ALine3", xTempF1_B & _
                    Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine4", xTime1_B)
                    AxShockwaveFlash2.SetVariable("Image1", xIcon1_B)
                    AxShockwaveFlash2.SetVariable("BLine1", UCase(xDay2_B))
                    AxShockwaveFlash2.SetVariable("BLine2", xWx2_B)
                    AxShockwaveFlash2.SetVariable("BLine3", xTempF2_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("BLine4", xTime2_B)
                    AxShockwaveFlash2.SetVariable("Image2", xIcon2_B)
                    AxShockwaveFlash2.SetVariable("CLine1", UCase(xDay3_B))
                    AxShockwaveFlash2.SetVariable("CLine2", xWx3_B)
                    AxShockwaveFlash2.SetVariable("CLine3", xTempF3_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("CLine4", xTime3_B)
                    AxShockwaveFlash2.SetVariable("Image3", xIcon3_B)
                    AxShockwaveFlash2.SetVariable("DLine1", UCase(xDay4_B))
                    AxShockwaveFlash2.SetVariable("DLine2", xWx4_B)
                    AxShockwaveFlash2.SetVariable("DLine3", xTempF4_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("DLine4", xTime4_B)
                    AxShockwaveFlash2.SetVariable("Image4", xIcon4_B)
                    AxShockwaveFlash2.SetVariable("ELine1", UCase(xDay5_B))
                    AxShockwaveFlash2.SetVariable("ELine2", xWx5_B)
                    AxShockwaveFlash2.SetVariable("ELine3", xTempF5_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("ELine4", xTime5_B)
                    AxShockwaveFlash2.SetVariable("Image5", xIcon5_B)
                    AxShockwaveFlash2.SetVariable("FLine1", UCase(xDay6_B))
                    AxShockwaveFlash2.SetVariable("FLine2", xWx6_B)
                    AxShockwaveFlash2.SetVariable("FLine3", xTempF6_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("FLine4", xTime6_B)
                    AxShockwaveFlash2.SetVariable("Image6", xIcon6_B)
                    ' A seventh-slot day name shorter than two characters counts as missing. In
                    ' that case every G variable and Image7 are sent as empty strings rather than
                    ' left unset.
                    If Len(xDay7_B) < 2 Then
                        AxShockwaveFlash2.SetVariable("GLine1", "")
                        AxShockwaveFlash2.SetVariable("GLine2", "")
                        AxShockwaveFlash2.SetVariable("GLine3", "")
                        AxShockwaveFlash2.SetVariable("GLine4", "")
                        AxShockwaveFlash2.SetVariable("Image7", "")
                    Else
                        ' When a seventh day is present, its slot is filled exactly like the first
                        ' six.
                        AxShockwaveFlash2.SetVariable("GLine1", UCase(xDay7_B))
                        AxShockwaveFlash2.SetVariable("GLine2", xWx7_B)
                        AxShockwaveFlash2.SetVariable("GLine3", xTempF7_B & _
                         Chr(176))
                        AxShockwaveFlash2.SetVariable("GLine4", xTime7_B)
                        AxShockwaveFlash2.SetVariable("Image7", xIcon7_B)
                    End If
                    AxShockwaveFlash2.Play()
                End If
                'Celcius
                If xWeatherType2 = "3HoursC" Then
                    ' Celsius copy of the block above, including the same seventh-slot check. Only
                    ' the temperature fields differ.
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = FlashPath
                    AxShockwaveFlash2.SetVariable("PageTitle", "Short Term Forecast")
                    AxShockwaveFlash2.SetVariable("ALine1", UCase(xDay1_B))
                    AxShockwaveFlash2.SetVariable("ALine2", xWx1_B)
                    AxShockwaveFlash2.SetVariable("ALine3", xTempC1_B & _
                    Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine4", xTime1_B)
                    AxShockwaveFlash2.SetVariable("Image1", xIcon1_B)
                    AxShockwaveFlash2.SetVariable("BLine1", UCase(xDay2_B))
                    AxShockwaveFlash2.SetVariable("BLine2", xWx2_B)
                    AxShockwaveFlash2.SetVariable("BLine3", xTempC2_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("BLine4", xTime2_B)
                    AxShockwaveFlash2.SetVariable("Image2", xIcon2_B)
                    AxShockwaveFlash2.SetVariable("CLine1", UCase(xDay3_B))
                    AxShockwaveFlash2.SetVariable("CLine2", xWx3_B)
                    AxShockwaveFlash2.SetVariable("CLine3", xTempC3_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("CLine4", xTime3_B)
                    AxShockwaveFlash2.SetVariable("Image3", xIcon3_B)
                    AxShockwaveFlash2.SetVariable("DLine1", UCase(xDay4_B))
                    AxShockwaveFlash2.SetVariable("DLine2", xWx4_B)
                    AxShockwaveFlash2.SetVariable("DLine3", xTempC4_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("DLine4", xTime4_B)
                    AxShockwaveFlash2.SetVariable("Image4", xIcon4_B)
                    AxShockwaveFlash2.SetVariable("ELine1", UCase(xDay5_B))
                    AxShockwaveFlash2.SetVariable("ELine2", xWx5_B)
                    AxShockwaveFlash2.SetVariable("ELine3", xTempC5_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("ELine4", xTime5_B)
                    AxShockwaveFlash2.SetVariable("Image5", xIcon5_B)
                    AxShockwaveFlash2.SetVariable("FLine1", UCase(xDay6_B))
                    AxShockwaveFlash2.SetVariable("FLine2", xWx6_B)
                    AxShockwaveFlash2.SetVariable("FLine3", xTempC6_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("FLine4", xTime6_B)
                    AxShockwaveFlash2.SetVariable("Image6", xIcon6_B)
                    If Len(xDay7_B) < 2 Then
                        AxShockwaveFlash2.SetVariable("GLine1", "")
                        AxShockwaveFlash2.SetVariable("GLine2", "")
                        AxShockwaveFlash2.SetVariable("GLine3", "")
                        AxShockwaveFlash2.SetVariable("GLine4", "")
                        AxShockwaveFlash2.SetVariable("Image7", "")
                    Else
                        AxShockwaveFlash2.SetVariable("GLine1", UCase(xDay7_B))
                        AxShockwaveFlash2.SetVariable("GLine2", xWx7_B)
                        AxShockwaveFlash2.SetVariable("GLine3", xTempC7_B & _
                         Chr(176))
                        AxShockwaveFlash2.SetVariable("GLine4", xTime7_B)
                        AxShockwaveFlash2.SetVariable("Image7", xIcon7_B)
                    End If
                    AxShockwaveFlash2.Play()
                End If
            End If

            ' The weekly branch uses the xForecast fields for seven days. Its day names are sent
            ' as they are, without the upper-casing used for the three-hour slots.
            If xWeatherType2 = "7DaysF" Or xWeatherType2 = "7DaysC" Then
                Get7DaysForecasts_B()  'Get 7days Forecast data
                'Set xForecastIcon to full path
                xForecastIcon1_B = xMapPath & "\Manager\WxIcons\" & xForecastIcon1_B
                xForecastIcon2_B = xMapPath & "\Manager\WxIcons\" & xForecastIcon2_B
                xForecastIcon3_B = xMapPath & "\Manager\WxIcons\" & xForecastIcon3_B
                xForecastIcon4_B = xMapPath & "\Manager\WxIcons\" & xForecastIcon4_B
                xForecastIcon5_B = xMapPath & "\Manager\WxIcons\" & xForecastIcon5_B
                xForecastIcon6_B = xMapPath & "\Manager\WxIcons\" & xForecastIcon6_B
                xForecastIcon7_B = xMapPath & "\Manager\WxIcons\" & xForecastIcon7_B
                ' Each of the seven full icon paths gets the same case-sensitive .gif to .png
                ' rewrite.
                xForecastIcon1_B = Replace(xForecastIcon1_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xForecastIcon2_B = Replace(xForecastIcon2_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xForecastIcon3_B = Replace(xForecastIcon3_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xForecastIcon4_B = Replace(xForecastIcon4_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xForecastIcon5_B = Replace(xForecastIcon5_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xForecastIcon6_B = Replace(xForecastIcon6_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                xForecastIcon7_B = Replace(xForecastIcon7_B, ".gif", ".png", 1, -1, CompareMethod.Binary)
                'Fahrenheit
                If xWeatherType2 = "7DaysF" Then
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = FlashPath
                    AxShockwaveFlash2.SetVariable("PageTitle", "Weekly Forecast")
                    ' Line1 holds the day, Line2 the conditions, Line3 the high and Line4 the low,
                    ' both temperatures with degree signs. The matching Image variable takes the
                    ' icon.
                    AxShockwaveFlash2.SetVariable("ALine1", xForecastDay1_B)
                    AxShockwaveFlash2.SetVariable("ALine2", xForecastWx1_B)
                    AxShockwaveFlash2.SetVariable("ALine3", xForecastHiF1_B & _
                    Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine4", xForecastLoF1_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("Image1", xForecastIcon1_B)
                    AxShockwaveFlash2.SetVariable("BLine1", xForecastDay2_B)
                    AxShockwaveFlash2.SetVariable("BLine2", xForecastWx2_B)
                    AxShockwaveFlash2.SetVariable("BLine3", xForecastHiF2_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("BLine4", xForecastLoF2_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("Image2", xForecastIcon2_B)
                    AxShockwaveFlash2.SetVariable("CLine1", xForecastDay3_B)
                    AxShockwaveFlash2.SetVariable("CLine2", xForecastWx3_B)
                    AxShockwaveFlash2.SetVariable("CLine3", xForecastHiF3_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("CLine4", xForecastLoF3_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("Image3", xForecastIcon3_B)
                    AxShockwaveFlash2.SetVariable("DLine1", xForecastDay4_B)
                    AxShockwaveFlash2.SetVariable("DLine2", xForecastWx4_B)
                    AxShockwaveFlash2.SetVariable("DLine3", xForecastHiF4_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("DLine4", xForecastLoF4_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("Image4", xForecastIcon4_B)
                    AxShockwaveFlash2.SetVariable("ELine1", xForecastDay5_B)
                    AxShockwaveFlash2.SetVariable("ELine2", xForecastWx5_B)
                    AxShockwaveFlash2.SetVariable("ELine3", xForecastHiF5_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("ELine4", xForecastLoF5_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("Image5", xForecastIcon5_B)
                    AxShockwaveFlash2.SetVariable("FLine1", xForecastDay6_B)
                    AxShockwaveFlash2.SetVariable("FLine2", xForecastWx6_B)
                    AxShockwaveFlash2.SetVariable("FLine3", xForecastHiF6_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("FLine4", xForecastLoF6_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("Image6", xForecastIcon6_B)
                    ' A seventh day name with fewer than two characters is derived from day 6; for
                    ' example, FRI gives SAT and SAT gives SUN. Every test reads day 6, not day 7,
                    ' so the assignments cannot chain into one another.
                    If Len(xForecastDay7_B) < 2 Then
                        If xForecastDay6_B = "SAT" Then
                            xForecastDay7_B = "SUN"
                        End If
                        If xForecastDay6_B = "SUN" Then
                            xForecastDay7_B = "MON"
                        End If
                        If xForecastDay6_B = "MON" Then
                            xForecastDay7_B = "TUE"
                        End If
                        If xForecastDay6_B = "TUE" Then
                            xForecastDay7_B = "WED"
                        End If
                        If xForecastDay6_B = "WED" Then
                            xForecastDay7_B = "THU"
                        End If
                        If xForecastDay6_B = "THU" Then
                            xForecastDay7_B = "FRI"
                        End If
                        If xForecastDay6_B = "FRI" Then
                            xForecastDay7_B = "SAT"
                        End If
                        ' If day 6 is not one of the seven upper-case three-letter names, day 7
                        ' keeps its short value and is sent as it is. The other G variables come
                        ' from the seventh-day fields either way.
                        AxShockwaveFlash2.SetVariable("GLine1", xForecastDay7_B)
                        AxShockwaveFlash2.SetVariable("GLine2", xForecastWx7_B)
                        AxShockwaveFlash2.SetVariable("GLine3", xForecastHiF7_B & _
                           Chr(176))
                        AxShockwaveFlash2.SetVariable("GLine4", xForecastLoF7_B & _
                           Chr(176))
                        AxShockwaveFlash2.SetVariable("Image7", xForecastIcon7_B)
                    Else
                        ' A day name of two or more characters is sent without any check against
                        ' day 6.
                        AxShockwaveFlash2.SetVariable("GLine1", xForecastDay7_B)
                        AxShockwaveFlash2.SetVariable("GLine2", xForecastWx7_B)
                        AxShockwaveFlash2.SetVariable("GLine3", xForecastHiF7_B & _
                         Chr(176))
                        AxShockwaveFlash2.SetVariable("GLine4", xForecastLoF7_B & _
                         Chr(176))
                        AxShockwaveFlash2.SetVariable("Image7", xForecastIcon7_B)
                    End If
                    AxShockwaveFlash2.Play()
                End If
                'Celcius
                If xWeatherType2 = "7DaysC" Then
                    ' Celsius copy of the weekly block. The day names, conditions and icons use
                    ' the same fields as above, and only the high and low sources change.
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = FlashPath
                    AxShockwaveFlash2.SetVariable("PageTitle", "Weekly Forecast")
                    AxShockwaveFlash2.SetVariable("ALine1", xForecastDay1_B)
                    AxShockwaveFlash2.SetVariable("ALine2", xForecastWx1_B)
                    AxShockwaveFlash2.SetVariable("ALine3", xForecastHiC1_B & _
                    Chr(176))
                    AxShockwaveFlash2.SetVariable("ALine4", xForecastLoC1_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("Image1", xForecastIcon1_B)
                    AxShockwaveFlash2.SetVariable("BLine1", xForecastDay2_B)
                    AxShockwaveFlash2.SetVariable("BLine2", xForecastWx2_B)
                    AxShockwaveFlash2.SetVariable("BLine3", xForecastHiC2_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("BLine4", xForecastLoC2_B & _
                   Chr(176))
                    AxShockwaveFlash2.SetVariable("Image2", xForecastIcon2_B)
                    AxShockwaveFlash2.SetVariable("CLine1", xForecastDay3_B)
                    AxShockwaveFlash2.SetVariable("CLine2", xForecastWx3_B)
                    AxShockwaveFlash2.SetVariable("CLine3", xForecastHiC3_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("CLine4", xForecastLoC3_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("Image3", xForecastIcon3_B)
                    AxShockwaveFlash2.SetVariable("DLine1", xForecastDay4_B)
                    AxShockwaveFlash2.SetVariable("DLine2", xForecastWx4_B)
                    AxShockwaveFlash2.SetVariable("DLine3", xForecastHiC4_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("DLine4", xForecastLoC4_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("Image4", xForecastIcon4_B)
                    AxShockwaveFlash2.SetVariable("ELine1", xForecastDay5_B)
                    AxShockwaveFlash2.SetVariable("ELine2", xForecastWx5_B)
                    AxShockwaveFlash2.SetVariable("ELine3", xForecastHiC5_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("ELine4", xForecastLoC5_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("Image5", xForecastIcon5_B)
                    AxShockwaveFlash2.SetVariable("FLine1", xForecastDay6_B)
                    AxShockwaveFlash2.SetVariable("FLine2", xForecastWx6_B)
                    AxShockwaveFlash2.SetVariable("FLine3", xForecastHiC6_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("FLine4", xForecastLoC6_B & _
                     Chr(176))
                    AxShockwaveFlash2.SetVariable("Image6", xForecastIcon6_B)
                    ' Same day-7 rule as the Fahrenheit branch: fewer than two characters counts
                    ' as missing, and the name is derived from day 6.
                    If Len(xForecastDay7_B) < 2 Then
                        If xForecastDay6_B = "SAT" Then
                            xForecastDay7_B = "SUN"
                        End If
                        If xForecastDay6_B = "SUN" Then
                            xForecastDay7_B = "MON"
                        End If
                        If xForecastDay6_B = "MON" Then
                            xForecastDay7_B = "TUE"
                        End If
                        If xForecastDay6_B = "TUE" Then
                            xForecastDay7_B = "WED"
                        End If
                        If xForecastDay6_B = "WED" Then
                            xForecastDay7_B = "THU"
                        End If
                        If xForecastDay6_B = "THU" Then
                            xForecastDay7_B = "FRI"
                        End If
                        If xForecastDay6_B = "FRI" Then
                            xForecastDay7_B = "SAT"
                        End If
                        AxShockwaveFlash2.SetVariable("GLine1", xForecastDay7_B)
                        AxShockwaveFlash2.SetVariable("GLine2", xForecastWx7_B)
                        AxShockwaveFlash2.SetVariable("GLine3", xForecastHiC7_B & _
                        Chr(176))
                        AxShockwaveFlash2.SetVariable("GLine4", xForecastLoC7_B & _
                       Chr(176))
                        AxShockwaveFlash2.SetVariable("Image7", xForecastIcon7_B)
                    Else
                        AxShockwaveFlash2.SetVariable("GLine1", xForecastDay7_B)
                        AxShockwaveFlash2.SetVariable("GLine2", xForecastWx7_B)
                        AxShockwaveFlash2.SetVariable("GLine3", xForecastHiC7_B & _
                             Chr(176))
                        AxShockwaveFlash2.SetVariable("GLine4", xForecastLoC7_B & _
                             Chr(176))
                        AxShockwaveFlash2.SetVariable("Image7", xForecastIcon7_B)
                    End If
                    AxShockwaveFlash2.Play()
                End If
            End If

        Catch ex As Exception
            ' Any error while fetching or rendering ends this block early and is logged under
            ' DSP_Weather2_2. The player may be left stopped, or with only some variables set.
            Console.WriteLine(ex.Message)
            'UPDATE Status Log
            xFunctionName = "DSP_Weather2_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '--------------------Set Timer------------------------------------------------------
        EnterDisplayLog(xCampaignName, xDuration)
        ' One extra second is added to the campaign duration before the conversion; for example,
        ' an xDuration of 15 gives an interval of 16000 ms.
        DisplayTimer.Interval = (xDuration + 1) * 1000 ' Converting to milliseconds.
        ' EnterDisplayLog runs just before this with xCampaignName. If no row loaded, that name is
        ' whatever the field held from an earlier call.
        DisplayTimer.Enabled = True
    End Sub
#End Region
End Class
