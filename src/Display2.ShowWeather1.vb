' Shows weather on the Display2 form by running a Flash movie and filling it with campaign and
' forecast values. The single routine works in three stages: it sizes the Flash control, loads one
' Campaign row into the form's shared x-prefixed fields, and then chooses the same-day, three-hour
' or seven-day layout from xWeatherType1. The chosen forecast loader fills the _A fields that
' become movie variables. The campaign stage must run first because it sets the movie file,
' background colour and weather type that the second stage reads. Each stage logs its own errors
' through Main.UpdateStatusLog, and the display log entry and DisplayTimer run whatever happened.
' Option Strict Off allows the DataRow values, which are Object, to be assigned straight into the
' String fields below.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; all input comes from form-level fields such as
    ''' xCampaignID, xMapPath, xDisplayFill and xDuration, and all output goes to the Flash control,
    ''' the shared fields, the logs and DisplayTimer.
    ''' </summary>
    Private Sub ShowWeather1()

        AxShockwaveFlash1.Show()

        ' When fill mode is off, the movie is sized to the panel A width and height and pinned to
        ' the top-left corner instead of docking to the whole form.
        If xDisplayFill = True Then
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash1.Dock = DockStyle.None
            AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New Point(0, 0)
        End If

        'Create the connections
        Dim MyConnection As SqlConnection
        Dim ConnectionString As String
        ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again afterwards, so the later Close calls only make sure it ends
        ' closed.
        ConnectionString = (My.Settings.ixsaVexConnectionString)
        MyConnection = New SqlConnection(ConnectionString)

        Try

            Dim SQLCampaignView As String
            SQLCampaignView = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim DataAdapterCampaignView As New SqlDataAdapter(SQLCampaignView, MyConnection)
            ' The campaign ID is bound as a string parameter rather than joined into the SQL text.
            DataAdapterCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dataSetCampaignView As New DataSet
            Dim i As Integer

            DataAdapterCampaignView.Fill(dataSetCampaignView, "daCampaignView")
            i = dataSetCampaignView.Tables("daCampaignView").Rows.Count

            ' If no Campaign row matches, none of the fields below is assigned, so they keep
            ' whatever values an earlier call left in them.
            If i > 0 Then
                ' Every column follows the same rule: DBNull gives a fixed default, and any other
                ' value is converted implicitly to the field's type.
                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                ' xCampaignName is filled from the AdName column, the same column as xAdName
                ' below, so both end up with the same text. xCampaignName is the value later
                ' passed to EnterDisplayLog.
                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) = True Then
                    ' A null colour falls back to "#000000", which is later assigned to the Flash
                    ' control's BGColor.
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("Language1")) = True Then
                    ' A null language falls back to "EN". The value is stored for other code and
                    ' is not read again in this routine.
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("Language1")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("WeatherZipCode1")) = True Then
                    xWeatherZipCode1 = ""
                Else
                    xWeatherZipCode1 = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("WeatherZipCode1")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("WeatherType1")) = True Then
                    xWeatherType1 = ""
                Else
                    xWeatherType1 = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("WeatherType1")
                End If

                If IsDBNull(dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("Audio1")) = True Then
                    xAudio1 = ""
                Else
                    xAudio1 = dataSetCampaignView.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If

                ' Only names longer than three characters get the audio folder prefix, so an empty
                ' value stays empty. For example, "a.mp3" (5 characters) becomes xMapPath &
                ' "\Manager\Audio\a.mp3".
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

            End If
            MyConnection.Close()

        Catch e As Exception
            ' First-stage failures are logged under "DSP_Weather1_1". Execution then carries on
            ' into the display stage with whatever the fields already held.
            MyConnection.Close()
            Console.WriteLine(e.Message)
            xFunctionName = "DSP_Weather1_1"
            xValue = "Error: " & e.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' The second stage builds the media paths and feeds the movie; its own Try keeps a
        ' forecast or Flash error from stopping the logging and timer at the end.
        Try

            Dim xMedia As String

            ' The movie path is the campaign's file name under the Flash folder. If xAdFileName is
            ' empty, the path ends at the folder itself.
            xMedia = xMapPath & "\Manager\Flash\" & xAdFileName
            AxShockwaveFlash1.BGColor = xPanelA_BGColor

            ' Only four type strings start a layout here, plus two more further down. Any other
            ' value, including "", matches no block, so no movie is loaded, but the log entry and
            ' timer still run.
            If xWeatherType1 = "1DayF" Or xWeatherType1 = "1DayC" Then

                ' The forecast call must come before the lines below, which read and rewrite the
                ' _A fields it is expected to fill.
                GetTodaysForecasts_A()
                xForecastIcon1_A = xMapPath & "\Manager\WxIcons\" & xIcon_A
                ' Icon names are mapped to PNG files on disk. For example, "sun.gif" becomes
                ' xMapPath & "\Manager\WxIcons\sun.png". Replace is case-sensitive here, so ".GIF"
                ' would be left as it is.
                xForecastIcon1_A = Replace(xForecastIcon1_A, ".gif", ".png")
                ' The labels are written back into the same fields. These lines therefore depend
                ' on the forecast call just above having reset them; otherwise a second pass would
                ' add "Humidity: " twice.
                xRelativeHumidity_A = "Humidity: " & xRelativeHumidity_A & "%"
                xWindSpeedMPH_A = "Wind (mph): " & xWindSpeedMPH_A & " " & xWindDirectionEng_A
                ' Drops the "Isolated " qualifier from the condition text. For example, "Isolated
                ' Thunderstorms" shows as "Thunderstorms".
                xWx_A = Replace(xWx_A, "Isolated ", "")
                If xWeatherType1 = "1DayF" Then
                    ' Each layout follows the same order: stop the current movie, point Movie at
                    ' the campaign file, set every named variable, then Play once all values are
                    ' in place.
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xMedia
                    AxShockwaveFlash1.SetVariable("PageTitle", "Current Conditions")
                    ' Chr(176) is the degree sign in the ANSI code page, so "72" is sent as "72°".
                    ' The high and low values come from forecast slot 1.
                    AxShockwaveFlash1.SetVariable("ALine1", xTempF_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine2", xForecastHiF1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine3", xForecastLoF1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine4", xWindSpeedMPH_A)
                    AxShockwaveFlash1.SetVariable("ALine5", xRelativeHumidity_A)
                    AxShockwaveFlash1.SetVariable("ALine6", xWx_A)
                    AxShockwaveFlash1.SetVariable("Image1", xForecastIcon1_A)
                    AxShockwaveFlash1.Play()
                End If

                ' The Celsius variant sends the same variables but uses the C temperature fields.
                ' Wind speed stays in mph in both variants.
                If xWeatherType1 = "1DayC" Then
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xMedia
                    AxShockwaveFlash1.SetVariable("PageTitle", "Current Conditions")
                    AxShockwaveFlash1.SetVariable("ALine1", xTempC_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine2", xForecastHiC1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine3", xForecastLoC1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine4", xWindSpeedMPH_A)
                    AxShockwaveFlash1.SetVariable("ALine5", xRelativeHumidity_A)
                    AxShockwaveFlash1.SetVariable("ALine6", xWx_A)
                    AxShockwaveFlash1.SetVariable("Image1", xForecastIcon1_A)
                    AxShockwaveFlash1.Play()
                End If

            End If

            ' The three-hour layout has seven forecast slots, numbered 1 to 7, which map to the
            ' movie's panel letters A to G.
            If xWeatherType1 = "3HoursF" Or xWeatherType1 = "3HoursC" Then
                Get3HourForecasts_A()

                ' All seven icon fields get the WxIcons folder prefix, then the .png mapping, as
                ' in the single-day case.
                xIcon1_A = xMapPath & "\Manager\WxIcons\" & xIcon1_A
                xIcon2_A = xMapPath & "\Manager\WxIcons\" & xIcon2_A
                xIcon3_A = xMapPath & "\Manager\WxIcons\" & xIcon3_A
                xIcon4_A = xMapPath & "\Manager\WxIcons\" & xIcon4_A
                xIcon5_A = xMapPath & "\Manager\WxIcons\" & xIcon5_A
                xIcon6_A = xMapPath & "\Manager\WxIcons\" & xIcon6_A
                xIcon7_A = xMapPath & "\Manager\WxIcons\" & xIcon7_A

                xIcon1_A = Replace(xIcon1_A, ".gif", ".png")
                xIcon2_A = Replace(xIcon2_A, ".gif", ".png")
                xIcon3_A = Replace(xIcon3_A, ".gif", ".png")
                xIcon4_A = Replace(xIcon4_A, ".gif", ".png")
                xIcon5_A = Replace(xIcon5_A, ".gif", ".png")
                xIcon6_A = Replace(xIcon6_A, ".gif", ".png")
                xIcon7_A = Replace(xIcon7_A, ".gif", ".png")

                Dim xHTime As Integer
                ' DatePart("h", …) converts the time field implicitly to a date and takes its
                ' hour, 0 to 23. That hour becomes a 12-hour label: 0 gives "12AM", 1 to 11 give
                ' "nAM", 12 gives "12PM" and 13 to 23 give "n-12PM", so 15:00 shows as "3PM". If
                ' the field cannot be read as a date, DatePart throws and the second catch logs
                ' the error.
                xHTime = DatePart("h", xTime1_A)
                If xHTime < 12 Then
                    xTime1_A = If(xHTime = 0, 12, xHTime) & "AM"
                End If
                ' This test reads xHTime, not the time field that was just overwritten, so exactly
                ' one of the two branches applies.
                If xHTime >= 12 Then
                    xTime1_A = If(xHTime = 12, 12, xHTime - 12) & "PM"
                End If

                ' Slots 2 to 7 repeat the same hour-to-AM/PM conversion, each overwriting its own
                ' time field with the label.
                xHTime = DatePart("h", xTime2_A)
                If xHTime < 12 Then
                    xTime2_A = If(xHTime = 0, 12, xHTime) & "AM"
                End If
                If xHTime >= 12 Then
                    xTime2_A = If(xHTime = 12, 12, xHTime - 12) & "PM"
                End If

                xHTime = DatePart("h", xTime3_A)
                If xHTime < 12 Then
                    xTime3_A = If(xHTime = 0, 12, xHTime) & "AM"
                End If
                If xHTime >= 12 Then
                    xTime3_A = If(xHTime = 12, 12, xHTime - 12) & "PM"
                End If

                xHTime = DatePart("h", xTime4_A)
                If xHTime < 12 Then
                    xTime4_A = If(xHTime = 0, 12, xHTime) & "AM"
                End If
                If xHTime >= 12 Then
                    xTime4_A = If(xHTime = 12, 12, xHTime - 12) & "PM"
                End If

                xHTime = DatePart("h", xTime5_A)
                If xHTime < 12 Then
                    xTime5_A = If(xHTime = 0, 12, xHTime) & "AM"
                End If
                If xHTime >= 12 Then
                    xTime5_A = If(xHTime = 12, 12, xHTime - 12) & "PM"
                End If

                xHTime = DatePart("h", xTime6_A)
                If xHTime < 12 Then
                    xTime6_A = If(xHTime = 0, 12, xHTime) & "AM"
                End If
                If xHTime >= 12 Then
                    xTime6_A = If(xHTime = 12, 12, xHTime - 12) & "PM"
                End If

                xHTime = DatePart("h", xTime7_A)
                If xHTime < 12 Then
                    xTime7_A = If(xHTime = 0, 12, xHTime) & "AM"
                End If
                If xHTime >= 12 Then
                    xTime7_A = If(xHTime = 12, 12, xHTime - 12) & "PM"
                End If

                ' Each panel gets four lines: the upper-case day, the condition text, the
                ' temperature with a degree sign and the AM/PM label, plus an Image variable for
                ' the icon.
                If xWeatherType1 = "3HoursF" Then
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xMedia
                    AxShockwaveFlash1.SetVariable("PageTitle", "Short Term Forecast")
                    AxShockwaveFlash1.SetVariable("ALine1", UCase(xDay1_A))
                    AxShockwaveFlash1.SetVariable("ALine2", xWx1_A)
                    AxShockwaveFlash1.SetVariable("ALine3", xTempF1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine4", xTime1_A)
                    AxShockwaveFlash1.SetVariable("Image1", xIcon1_A)
                    AxShockwaveFlash1.SetVariable("BLine1", UCase(xDay2_A))
                    AxShockwaveFlash1.SetVariable("BLine2", xWx2_A)
                    AxShockwaveFlash1.SetVariable("BLine3", xTempF2_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("BLine4", xTime2_A)
                    AxShockwaveFlash1.SetVariable("Image2", xIcon2_A)
                    AxShockwaveFlash1.SetVariable("CLine1", UCase(xDay3_A))
                    AxShockwaveFlash1.SetVariable("CLine2", xWx3_A)
                    AxShockwaveFlash1.SetVariable("CLine3", xTempF3_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("CLine4", xTime3_A)
                    AxShockwaveFlash1.SetVariable("Image3", xIcon3_A)
                    AxShockwaveFlash1.SetVariable("DLine1", UCase(xDay4_A))
                    AxShockwaveFlash1.SetVariable("DLine2", xWx4_A)
                    AxShockwaveFlash1.SetVariable("DLine3", xTempF4_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("DLine4", xTime4_A)
                    AxShockwaveFlash1.SetVariable("Image4", xIcon4_A)
                    AxShockwaveFlash1.SetVariable("ELine1", UCase(xDay5_A))
                    AxShockwaveFlash1.SetVariable("ELine2", xWx5_A)
                    AxShockwaveFlash1.SetVariable("ELine3", xTempF5_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ELine4", xTime5_A)
                    AxShockwaveFlash1.SetVariable("Image5", xIcon5_A)
                    AxShockwaveFlash1.SetVariable("FLine1", UCase(xDay6_A))
                    AxShockwaveFlash1.SetVariable("FLine2", xWx6_A)
                    AxShockwaveFlash1.SetVariable("FLine3", xTempF6_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("FLine4", xTime6_A)
                    AxShockwaveFlash1.SetVariable("Image6", xIcon6_A)
                    ' A seventh day name shorter than two characters, such as "", blanks all of
                    ' panel G, so the movie shows an empty seventh column instead of a degree sign
                    ' on its own.
                    If Len(xDay7_A) < 2 Then
                        AxShockwaveFlash1.SetVariable("GLine1", "")
                        AxShockwaveFlash1.SetVariable("GLine2", "")
                        AxShockwaveFlash1.SetVariable("GLine3", "")
                        AxShockwaveFlash1.SetVariable("GLine4", "")
                        AxShockwaveFlash1.SetVariable("Image7", "")
                    Else
                        AxShockwaveFlash1.SetVariable("GLine1", UCase(xDay7_A))
                        AxShockwaveFlash1.SetVariable("GLine2", xWx7_A)
                        AxShockwaveFlash1.SetVariable("GLine3", xTempF7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("GLine4", xTime7_A)
                        AxShockwaveFlash1.SetVariable("Image7", xIcon7_A)
                    End If
                    AxShockwaveFlash1.Play()
                End If

                ' The three-hour Celsius layout is the same as the Fahrenheit one except for the
                ' xTempC fields.
                If xWeatherType1 = "3HoursC" Then
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xMedia
                    AxShockwaveFlash1.SetVariable("PageTitle", "Short Term Forecast")
                    AxShockwaveFlash1.SetVariable("ALine1", UCase(xDay1_A))
                    AxShockwaveFlash1.SetVariable("ALine2", xWx1_A)
                    AxShockwaveFlash1.SetVariable("ALine3", xTempC1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine4", xTime1_A)
                    AxShockwaveFlash1.SetVariable("Image1", xIcon1_A)
                    AxShockwaveFlash1.SetVariable("BLine1", UCase(xDay2_A))
                    AxShockwaveFlash1.SetVariable("BLine2", xWx2_A)
                    AxShockwaveFlash1.SetVariable("BLine3", xTempC2_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("BLine4", xTime2_A)
                    AxShockwaveFlash1.SetVariable("Image2", xIcon2_A)
                    AxShockwaveFlash1.SetVariable("CLine1", UCase(xDay3_A))
                    AxShockwaveFlash1.SetVariable("CLine2", xWx3_A)
                    AxShockwaveFlash1.SetVariable("CLine3", xTempC3_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("CLine4", xTime3_A)
                    AxShockwaveFlash1.SetVariable("Image3", xIcon3_A)
                    AxShockwaveFlash1.SetVariable("DLine1", UCase(xDay4_A))
                    AxShockwaveFlash1.SetVariable("DLine2", xWx4_A)
                    AxShockwaveFlash1.SetVariable("DLine3", xTempC4_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("DLine4", xTime4_A)
                    AxShockwaveFlash1.SetVariable("Image4", xIcon4_A)
                    AxShockwaveFlash1.SetVariable("ELine1", UCase(xDay5_A))
                    AxShockwaveFlash1.SetVariable("ELine2", xWx5_A)
                    AxShockwaveFlash1.SetVariable("ELine3", xTempC5_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ELine4", xTime5_A)
                    AxShockwaveFlash1.SetVariable("Image5", xIcon5_A)
                    AxShockwaveFlash1.SetVariable("FLine1", UCase(xDay6_A))
                    AxShockwaveFlash1.SetVariable("FLine2", xWx6_A)
                    AxShockwaveFlash1.SetVariable("FLine3", xTempC6_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("FLine4", xTime6_A)
                    AxShockwaveFlash1.SetVariable("Image6", xIcon6_A)
                    If Len(xDay7_A) < 2 Then
                        AxShockwaveFlash1.SetVariable("GLine1", "")
                        AxShockwaveFlash1.SetVariable("GLine2", "")
                        AxShockwaveFlash1.SetVariable("GLine3", "")
                        AxShockwaveFlash1.SetVariable("GLine4", "")
                        AxShockwaveFlash1.SetVariable("Image7", "")
                    Else
                        AxShockwaveFlash1.SetVariable("GLine1", UCase(xDay7_A))
                        AxShockwaveFlash1.SetVariable("GLine2", xWx7_A)
                        AxShockwaveFlash1.SetVariable("GLine3", xTempC7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("GLine4", xTime7_A)
                        AxShockwaveFlash1.SetVariable("Image7", xIcon7_A)
                    End If
                    AxShockwaveFlash1.Play()
                End If

            End If

            ' The weekly layout also fills seven panels, one per forecast day, from the fields
            ' filled by Get7DaysForecasts_A.
            If xWeatherType1 = "7DaysF" Or xWeatherType1 = "7DaysC" Then
                Get7DaysForecasts_A()

                ' The weekly icons use the same folder prefix and .gif-to-.png mapping as the
                ' other layouts.
                xForecastIcon1_A = xMapPath & "\Manager\WxIcons\" & xForecastIcon1_A
                xForecastIcon2_A = xMapPath & "\Manager\WxIcons\" & xForecastIcon2_A
                xForecastIcon3_A = xMapPath & "\Manager\WxIcons\" & xForecastIcon3_A
                xForecastIcon4_A = xMapPath & "\Manager\WxIcons\" & xForecastIcon4_A
                xForecastIcon5_A = xMapPath & "\Manager\WxIcons\" & xForecastIcon5_A
                xForecastIcon6_A = xMapPath & "\Manager\WxIcons\" & xForecastIcon6_A
                xForecastIcon7_A = xMapPath & "\Manager\WxIcons\" & xForecastIcon7_A
                xForecastIcon1_A = Replace(xForecastIcon1_A, ".gif", ".png")
                xForecastIcon2_A = Replace(xForecastIcon2_A, ".gif", ".png")
                xForecastIcon3_A = Replace(xForecastIcon3_A, ".gif", ".png")
                xForecastIcon4_A = Replace(xForecastIcon4_A, ".gif", ".png")
                xForecastIcon5_A = Replace(xForecastIcon5_A, ".gif", ".png")
                xForecastIcon6_A = Replace(xForecastIcon6_A, ".gif", ".png")
                xForecastIcon7_A = Replace(xForecastIcon7_A, ".gif", ".png")

                If xWeatherType1 = "7DaysF" Then

                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xMedia
                    AxShockwaveFlash1.SetVariable("PageTitle", "Weekly Forecast")

                    ' Weekly day names are sent exactly as the forecast fields hold them. Unlike
                    ' the three-hour layout, there is no UCase.
                    AxShockwaveFlash1.SetVariable("ALine1", xForecastDay1_A)
                    AxShockwaveFlash1.SetVariable("ALine2", xForecastWx1_A)
                    AxShockwaveFlash1.SetVariable("ALine3", xForecastHiF1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine4", xForecastLoF1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image1", xForecastIcon1_A)

                    AxShockwaveFlash1.SetVariable("BLine1", xForecastDay2_A)
                    AxShockwaveFlash1.SetVariable("BLine2", xForecastWx2_A)
                    AxShockwaveFlash1.SetVariable("BLine3", xForecastHiF2_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("BLine4", xForecastLoF2_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image2", xForecastIcon2_A)

                    AxShockwaveFlash1.SetVariable("CLine1", xForecastDay3_A)
                    AxShockwaveFlash1.SetVariable("CLine2", xForecastWx3_A)
                    AxShockwaveFlash1.SetVariable("CLine3", xForecastHiF3_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("CLine4", xForecastLoF3_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image3", xForecastIcon3_A)

                    AxShockwaveFlash1.SetVariable("DLine1", xForecastDay4_A)
                    AxShockwaveFlash1.SetVariable("DLine2", xForecastWx4_A)
                    AxShockwaveFlash1.SetVariable("DLine3", xForecastHiF4_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("DLine4", xForecastLoF4_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image4", xForecastIcon4_A)

                    AxShockwaveFlash1.SetVariable("ELine1", xForecastDay5_A)
                    AxShockwaveFlash1.SetVariable("ELine2", xForecastWx5_A)
                    AxShockwaveFlash1.SetVariable("ELine3", xForecastHiF5_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ELine4", xForecastLoF5_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image5", xForecastIcon5_A)

                    AxShockwaveFlash1.SetVariable("FLine1", xForecastDay6_A)
                    AxShockwaveFlash1.SetVariable("FLine2", xForecastWx6_A)
                    AxShockwaveFlash1.SetVariable("FLine3", xForecastHiF6_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("FLine4", xForecastLoF6_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image6", xForecastIcon6_A)

                    ' When the seventh day name is missing or one character long, it is derived
                    ' from the sixth. For example, "FRI" gives "SAT" and "SAT" gives "SUN". Only
                    ' the exact upper-case three-letter names match. Each test reads day 6 and
                    ' writes only day 7, so at most one applies; any other day-6 value leaves day
                    ' 7 as it was.
                    If Len(xForecastDay7_A) < 2 Then
                        If xForecastDay6_A = "SAT" Then
                            xForecastDay7_A = "SUN"
                        End If
                        If xForecastDay6_A = "SUN" Then
                            xForecastDay7_A = "MON"
                        End If
                        If xForecastDay6_A = "MON" Then
                            xForecastDay7_A = "TUE"
                        End If
                        If xForecastDay6_A = "TUE" Then
                            xForecastDay7_A = "WED"
                        End If
                        If xForecastDay6_A = "WED" Then
                            xForecastDay7_A = "THU"
                        End If
                        If xForecastDay6_A = "THU" Then
                            xForecastDay7_A = "FRI"
                        End If
                        If xForecastDay6_A = "FRI" Then
                            xForecastDay7_A = "SAT"
                        End If

                        ' After the name is derived, panel G sends the same weather, high, low and
                        ' icon fields as the other branch.
                        AxShockwaveFlash1.SetVariable("GLine1", xForecastDay7_A)
                        AxShockwaveFlash1.SetVariable("GLine2", xForecastWx7_A)
                        AxShockwaveFlash1.SetVariable("GLine3", xForecastHiF7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("GLine4", xForecastLoF7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("Image7", xForecastIcon7_A)
                    Else
                        AxShockwaveFlash1.SetVariable("GLine1", xForecastDay7_A)
                        AxShockwaveFlash1.SetVariable("GLine2", xForecastWx7_A)
                        AxShockwaveFlash1.SetVariable("GLine3", xForecastHiF7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("GLine4", xForecastLoF7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("Image7", xForecastIcon7_A)
                    End If

                    AxShockwaveFlash1.Play()
                End If

                ' The weekly Celsius layout uses the C high and low fields and otherwise matches
                ' the Fahrenheit block.
                If xWeatherType1 = "7DaysC" Then
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xMedia

                    AxShockwaveFlash1.SetVariable("PageTitle", "Weekly Forecast")

                    AxShockwaveFlash1.SetVariable("ALine1", xForecastDay1_A)
                    AxShockwaveFlash1.SetVariable("ALine2", xForecastWx1_A)
                    AxShockwaveFlash1.SetVariable("ALine3", xForecastHiC1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ALine4", xForecastLoC1_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image1", xForecastIcon1_A)

                    AxShockwaveFlash1.SetVariable("BLine1", xForecastDay2_A)
                    AxShockwaveFlash1.SetVariable("BLine2", xForecastWx2_A)
                    AxShockwaveFlash1.SetVariable("BLine3", xForecastHiC2_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("BLine4", xForecastLoC2_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image2", xForecastIcon2_A)

                    AxShockwaveFlash1.SetVariable("CLine1", xForecastDay3_A)
                    AxShockwaveFlash1.SetVariable("CLine2", xForecastWx3_A)
                    AxShockwaveFlash1.SetVariable("CLine3", xForecastHiC3_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("CLine4", xForecastLoC3_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image3", xForecastIcon3_A)

                    AxShockwaveFlash1.SetVariable("DLine1", xForecastDay4_A)
                    AxShockwaveFlash1.SetVariable("DLine2", xForecastWx4_A)
                    AxShockwaveFlash1.SetVariable("DLine3", xForecastHiC4_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("DLine4", xForecastLoC4_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image4", xForecastIcon4_A)

                    AxShockwaveFlash1.SetVariable("ELine1", xForecastDay5_A)
                    AxShockwaveFlash1.SetVariable("ELine2", xForecastWx5_A)
                    AxShockwaveFlash1.SetVariable("ELine3", xForecastHiC5_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("ELine4", xForecastLoC5_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image5", xForecastIcon5_A)

                    AxShockwaveFlash1.SetVariable("FLine1", xForecastDay6_A)
                    AxShockwaveFlash1.SetVariable("FLine2", xForecastWx6_A)
                    AxShockwaveFlash1.SetVariable("FLine3", xForecastHiC6_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("FLine4", xForecastLoC6_A & Chr(176))
                    AxShockwaveFlash1.SetVariable("Image6", xForecastIcon6_A)

                    ' Day 7 is derived from day 6 by the same rule as in the Fahrenheit block.
                    If Len(xForecastDay7_A) < 2 Then
                        If xForecastDay6_A = "SAT" Then
                            xForecastDay7_A = "SUN"
                        End If
                        If xForecastDay6_A = "SUN" Then
                            xForecastDay7_A = "MON"
                        End If
                        If xForecastDay6_A = "MON" Then
                            xForecastDay7_A = "TUE"
                        End If
                        If xForecastDay6_A = "TUE" Then
                            xForecastDay7_A = "WED"
                        End If
                        If xForecastDay6_A = "WED" Then
                            xForecastDay7_A = "THU"
                        End If
                        If xForecastDay6_A = "THU" Then
                            xForecastDay7_A = "FRI"
                        End If
                        If xForecastDay6_A = "FRI" Then
                            xForecastDay7_A = "SAT"
                        End If
                        AxShockwaveFlash1.SetVariable("GLine1", xForecastDay7_A)
                        AxShockwaveFlash1.SetVariable("GLine2", xForecastWx7_A)
                        AxShockwaveFlash1.SetVariable("GLine3", xForecastHiC7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("GLine4", xForecastLoC7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("Image7", xForecastIcon7_A)
                    Else
                        AxShockwaveFlash1.SetVariable("GLine1", xForecastDay7_A)
                        AxShockwaveFlash1.SetVariable("GLine2", xForecastWx7_A)
                        AxShockwaveFlash1.SetVariable("GLine3", xForecastHiC7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("GLine4", xForecastLoC7_A & Chr(176))
                        AxShockwaveFlash1.SetVariable("Image7", xForecastIcon7_A)

                    End If

                    AxShockwaveFlash1.Play()
                End If

            End If

        Catch e As Exception
            ' Display-stage failures are logged under "DSP_Weather1_2". The movie may by then have
            ' only some of its variables set, or none.
            Console.WriteLine(e.Message)
            xFunctionName = "DSP_Weather1_2"
            xValue = "Error: " & e.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The display is logged even when either stage failed or no campaign row was found. In
        ' that case, xCampaignName may still hold an earlier campaign's name.
        EnterDisplayLog(xCampaignName, xDuration)

        ' xDuration is read as seconds and one extra second is added before converting to
        ' milliseconds. For example, 10 gives an Interval of 11000. Enabling the timer starts the
        ' countdown for this display.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True

    End Sub

End Class
