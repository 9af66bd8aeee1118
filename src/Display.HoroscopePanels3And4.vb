' Shows either of two horoscope display panels, C and D, each hosted in its own Flash control.
' Each method sizes its control and reloads the current campaign row by xCampaignID into form
' fields. When the panel's ad type is "Horoscope", it then loads a Flash movie and passes it the
' sign text, icon path, date and audio path as named variables. Database failures and Flash
' failures are caught in separate blocks and sent to Main.UpdateStatusLog, so the method always
' reaches its end. Each method ends by writing a display log entry and arming DisplayTimer for
' xDuration plus one second.
Imports System.Math
Imports System.IO
Imports System.Threading
Imports System.Data.SqlClient
Imports WMPLib
Imports System.Management
Imports AxShockwaveFlashObjects

Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads xCampaignID, xAdType3, xAdFileName3 and xDuration without setting them first, so they
    ''' must already hold the values for this display before it is called.
    ''' </summary>
    Private Sub ShowHoroscope3()

        'This panel is displayed
        AxShockwaveFlash3.Show()

        ' With xDisplayFill true the control fills its parent. Otherwise docking is turned off so
        ' the explicit size applies: for example, a panel C width of 800 and height of 600 gives
        ' an 800x600 control at the top-left corner.
        If xDisplayFill = True Then

            AxShockwaveFlash3.Dock = DockStyle.Fill

        Else

            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)

        End If

        'Open database for campaign
        Dim xConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)

        ' On any database failure the catch logs it and the method carries on with the values the
        ' campaign fields already held. A bad query still shows the panel and starts the timer.
        Try
            Dim xSelect As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            Dim xDataAdapter As New SqlDataAdapter(xSelect, xConnection)
            ' The id is sent as a parameter after conversion to a string, so it never becomes part
            ' of the SQL text.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))

            Dim MyDataSet As New DataSet

            Dim xCount As Integer

            ' Fill loads all matching rows into the table "daCampaignView", but only row 0 is read
            ' below. With several matches, the first row returned wins.
            xDataAdapter.Fill(MyDataSet, "daCampaignView")
            xCount = MyDataSet.Tables("daCampaignView").Rows.Count
            ' With no matching row nothing below runs, so every campaign field keeps its earlier
            ' value.
            If xCount > 0 Then
                ' Each column is tested for DBNull first because assigning DBNull.Value to a
                ' String field throws. Null text columns become empty strings.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = MyDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = MyDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                ' Both xCampaignName and xAdName are read from the AdName column. xCampaignName is
                ' the one later passed to EnterDisplayLog.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = MyDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = MyDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = MyDataSet.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = MyDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = MyDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' A null background colour falls back to "#000000", which is the string later
                ' assigned to the Flash control's BGColor.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = MyDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("Language3")) Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = MyDataSet.Tables("daCampaignView").Rows(0).Item("Language3")
                End If

                ' A null horoscope type becomes "Random", which selects the single random sign
                ' branch below rather than the twelve-sign movie.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")) Then
                    xHoroscopeType3 = "Random"
                Else
                    xHoroscopeType3 = MyDataSet.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = MyDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If

                ' An audio name longer than three characters becomes a full path: "Chime.mp3"
                ' becomes xMapPath & "\Manager\Audio\Chime.mp3". An empty value, or one of three
                ' characters or fewer, is passed to the movie unchanged.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

            End If

            ' Fill opens and closes a closed connection by itself. This Close and the one in the
            ' catch make sure the connection is closed on both paths.
            xConnection.Close()

        Catch ex As Exception
            xConnection.Close()
            Console.WriteLine(ex.Message)
            ' "DSP_Horoscope3_1" tags database-stage errors, and "DSP_Horoscope3_2" below tags
            ' Flash-stage errors, so the log shows which stage failed.
            xFunctionName = "DSP_Horoscope3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The movie is reloaded only for the "Horoscope" ad type. For any other value the control
        ' is shown and the timer armed without changing what it holds.
        If xAdType3 = "Horoscope" Then
            ' GetHoroscope_C runs before any of the _C sign texts are read in either branch below.
            GetHoroscope_C()
            Try

                Dim xFullFilename As String

                ' The path is built from xAdFileName3, not from the xAdFileName just read. The
                ' non-Random branch rebuilds it after replacing xAdFileName3.
                xFullFilename = xMapPath & "\Manager\Flash\" & xAdFileName3

                AxShockwaveFlash3.BGColor = xPanelC_BGColor

                'xAdFileName3 is the name of the template file (swf) that contains
                'the horoscope text elements that are named Line1, Line2 etc. In this example,
                'the horoscope is "Random", until 12 horoscope strings are developed which are text
                'sent to xAdFileName3 via tokens


                If xHoroscopeType3 = "Random" Then

                    'This display is shows one random horoscope
                    Dim xHoroscope1 As String = ""
                    ' Random.Next(0, 12) excludes the upper bound, so the value is 0 through 11,
                    ' one per sign in zodiac order. For example, 4 selects Leo, with icon
                    ' "Leo.png" and text xLeo_C.
                    Dim xRndNum3 As Random = New Random
                    Dim xRndNum3_Value As Integer = xRndNum3.Next(0, 12)


                    If xRndNum3_Value = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_C = "Aries.png"
                        xHoroscope1 = xAries_C
                    End If
                    If xRndNum3_Value = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_C = "Taurus.png"
                        xHoroscope1 = xTaurus_C
                    End If
                    If xRndNum3_Value = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_C = "Gemini.png"
                        xHoroscope1 = xGemini_C
                    End If
                    If xRndNum3_Value = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_C = "Cancer.png"
                        xHoroscope1 = xCancer_C
                    End If
                    If xRndNum3_Value = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_C = "Leo.png"
                        xHoroscope1 = xLeo_C
                    End If
                    If xRndNum3_Value = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_C = "Virgo.png"
                        xHoroscope1 = xVirgo_C
                    End If
                    If xRndNum3_Value = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_C = "Libra.png"
                        xHoroscope1 = xLibra_C
                    End If

                    If xRndNum3_Value = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_C = "Scorpio.png"
                        xHoroscope1 = xScorpio_C
                    End If

                    If xRndNum3_Value = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_C = "Sagittarius.png"
                        xHoroscope1 = xSagittarius_C
                    End If

                    If xRndNum3_Value = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_C = "Capricorn.png"
                        xHoroscope1 = xCapricorn_C
                    End If

                    If xRndNum3_Value = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_C = "Aquarius.png"
                        xHoroscope1 = xAquarius_C
                    End If

                    If xRndNum3_Value = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_C = "Pisces.png"
                        xHoroscope1 = xPisces_C
                    End If

                    ' Only a bare file name was chosen above. Here it becomes a full path, e.g.
                    ' xMapPath & "\Manager\WxIcons\Leo.png", which is what the movie receives as
                    ' StarSign.
                    xStarSign_C = xMapPath & "\Manager\WxIcons\" & xStarSign_C


                    Dim xToday As String
                    ' LongDate follows the current culture's long date pattern, so the date text
                    ' depends on the machine's regional settings.
                    xToday = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The old movie is stopped and Movie is assigned before any SetVariable call,
                    ' so the variables are addressed to the newly assigned movie. Play comes last,
                    ' after all variables are set.
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xFullFilename
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    AxShockwaveFlash3.SetVariable("TodayDate", xToday)
                    AxShockwaveFlash3.SetVariable("Horoscope", xHoroscope1)
                    ' Audio1 receives the full audio path built earlier, or the raw value when it
                    ' was three characters or fewer.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)


                    AxShockwaveFlash3.Play()

                Else

                    'This is the default which displays all 12 horoscopes on one animation

                    xAdFileName3 = "12_Product_1001_Astrology_Purple_FU.swf"
                    ' Any horoscope type other than "Random" ignores the campaign's template and
                    ' uses this fixed movie. Because xAdFileName3 is overwritten, the field keeps
                    ' this name afterwards.
                    xFullFilename = xMapPath & "\Manager\Flash\" & xAdFileName3

                    Dim xForDate As String
                    xForDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xFullFilename
                    ' This branch sets neither xPageTitle nor xStarSign_C, so PageTitle and
                    ' StarSign carry whatever those fields last held from an earlier run.
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    ' This movie receives the date as ForDate, whereas the random movie receives
                    ' it as TodayDate.
                    AxShockwaveFlash3.SetVariable("ForDate", xForDate)

                    ' Line1 through Line12 follow zodiac order from Aries to Pisces, the same
                    ' order as the 0 to 11 mapping in the random branch.
                    AxShockwaveFlash3.SetVariable("Line1", xAries_C)
                    AxShockwaveFlash3.SetVariable("Line2", xTaurus_C)
                    AxShockwaveFlash3.SetVariable("Line3", xGemini_C)
                    AxShockwaveFlash3.SetVariable("Line4", xCancer_C)
                    AxShockwaveFlash3.SetVariable("Line5", xLeo_C)
                    AxShockwaveFlash3.SetVariable("Line6", xVirgo_C)
                    AxShockwaveFlash3.SetVariable("Line7", xLibra_C)
                    AxShockwaveFlash3.SetVariable("Line8", xScorpio_C)
                    AxShockwaveFlash3.SetVariable("Line9", xSagittarius_C)
                    AxShockwaveFlash3.SetVariable("Line10", xCapricorn_C)
                    AxShockwaveFlash3.SetVariable("Line11", xAquarius_C)
                    AxShockwaveFlash3.SetVariable("Line12", xPisces_C)

                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)

                    AxShockwaveFlash3.Play()
                End If
            Catch ex As Exception
                ' Any exception from loading the movie or setting its variables is logged here and
                ' does not stop the display log and timer below.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Horoscope3_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' This runs whether or not either stage failed, using the xCampaignName taken from the
        ' campaign row, or its earlier value if the read failed.
        EnterDisplayLog(xCampaignName, xDuration)

        'This timer is the preset to the duration of this panel prior to the hiding of this panel
        DisplayTimer.Interval = (xDuration + 1) * 1000

        ' Interval is in milliseconds, so a duration of 10 seconds gives (10 + 1) * 1000 = 11000
        ' ms. Enabling the timer here starts the count.
        DisplayTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Shows panel D. It mirrors ShowHoroscope3 but uses the D fields, PanelD_BGColor, Language4,
    ''' HoroscopeType4 and Audio4. Both methods write xPageTitle.
    ''' </summary>
    Private Sub ShowHoroscope4()

        'This panel is displayed
        AxShockwaveFlash4.Show()

        ' Same sizing rule as panel C, using the panel D width and height when not filling.
        If xDisplayFill = True Then

            AxShockwaveFlash4.Dock = DockStyle.Fill

        Else

            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)

        End If

        'Open database for campaign
        Dim xConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)

        ' A failure here is logged under "DSP_Horoscope4_1", and all fields this read would set
        ' keep their previous values.
        Try
            Dim xSelect As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            Dim xDataAdapter As New SqlDataAdapter(xSelect, xConnection)
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))

            Dim MyDataSet As New DataSet

            Dim xCount As Integer

            xDataAdapter.Fill(MyDataSet, "daCampaignView")
            xCount = MyDataSet.Tables("daCampaignView").Rows.Count
            ' Only row 0 is read. With no row, every field stays untouched.
            If xCount > 0 Then
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = MyDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = MyDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = MyDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = MyDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = MyDataSet.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = MyDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = MyDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' Panel D reads its own colour, language, type and audio columns. The remaining
                ' columns fill the same fields panel C uses, so whichever panel ran last decides
                ' xAdvertiserTitle, xCampaignName, xTemplate and the rest.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = MyDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("Language4")) Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = MyDataSet.Tables("daCampaignView").Rows(0).Item("Language4")
                End If

                ' A null type again defaults to "Random", choosing a single sign rather than the
                ' twelve-sign movie.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")) Then
                    xHoroscopeType4 = "Random"
                Else
                    xHoroscopeType4 = MyDataSet.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = MyDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If

                ' Same audio rule as panel C: values longer than three characters are prefixed
                ' with xMapPath & "\Manager\Audio\", and shorter ones pass through unchanged.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4
            End If

            ' Closing here and in the catch makes sure the connection ends closed on both paths.
            xConnection.Close()

        Catch ex As Exception
            xConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_Horoscope4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' This test uses xAdType4, independently of panel C's type, so one panel can play a
        ' horoscope while the other does not.
        If xAdType4 = "Horoscope" Then
            ' GetHoroscope_D runs before any of the _D sign texts are read in either branch.
            GetHoroscope_D()
            Try

                Dim xFullFilename As String

                ' The path comes from xAdFileName4, which must already name a movie under
                ' Manager\Flash.
                xFullFilename = xMapPath & "\Manager\Flash\" & xAdFileName4

                ' The colour string read above, or the "#000000" default, is applied before the
                ' movie is loaded.
                AxShockwaveFlash4.BGColor = xPanelD_BGColor

                'xAdFileName4 is the name of the template file (swf) that contains
                'the horoscope text elements that are named Line1, Line2 etc. In this example,
                'the horoscope is "Random", until 12 horoscope strings are developed which are text
                'sent to xAdFileName4 via tokens


                If xHoroscopeType4 = "Random" Then

                    'This display is shows one random horoscope

                    Dim xHoroscope1 As String = ""
                    Dim xRndNum3 As Random = New Random
                    ' Same 0 to 11 mapping as panel C, but it reads the _D texts and sets
                    ' xStarSign_D. For example, 11 selects Pisces with text xPisces_D.
                    Dim xRndNum3_Value As Integer = xRndNum3.Next(0, 12)


                    If xRndNum3_Value = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_D = "Aries.png"
                        xHoroscope1 = xAries_D
                    End If
                    If xRndNum3_Value = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_D = "Taurus.png"
                        xHoroscope1 = xTaurus_D
                    End If
                    If xRndNum3_Value = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_D = "Gemini.png"
                        xHoroscope1 = xGemini_D
                    End If
                    If xRndNum3_Value = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_D = "Cancer.png"
                        xHoroscope1 = xCancer_D
                    End If
                    If xRndNum3_Value = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_D = "Leo.png"
                        xHoroscope1 = xLeo_D
                    End If
                    If xRndNum3_Value = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_D = "Virgo.png"
                        xHoroscope1 = xVirgo_D
                    End If
                    If xRndNum3_Value = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_D = "Libra.png"
                        xHoroscope1 = xLibra_D
                    End If

                    If xRndNum3_Value = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_D = "Scorpio.png"
                        xHoroscope1 = xScorpio_D
                    End If

                    If xRndNum3_Value = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_D = "Sagittarius.png"
                        xHoroscope1 = xSagittarius_D
                    End If

                    If xRndNum3_Value = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_D = "Capricorn.png"
                        xHoroscope1 = xCapricorn_D
                    End If

                    If xRndNum3_Value = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_D = "Aquarius.png"
                        xHoroscope1 = xAquarius_D
                    End If

                    If xRndNum3_Value = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_D = "Pisces.png"
                        xHoroscope1 = xPisces_D
                    End If

                    ' The chosen icon file name becomes a full path under Manager\WxIcons before
                    ' it is passed as StarSign.
                    xStarSign_D = xMapPath & "\Manager\WxIcons\" & xStarSign_D

                    Dim xToday As String
                    ' The date text follows the current culture's long date pattern, as for panel
                    ' C.
                    xToday = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' Stop and Movie come before the variables, and Play comes after them, in the
                    ' same order panel C uses.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFullFilename
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("TodayDate", xToday)
                    AxShockwaveFlash4.SetVariable("Horoscope", xHoroscope1)
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    AxShockwaveFlash4.Play()

                Else
                    'This is the default which displays all 12 horoscopes on one animation

                    xAdFileName4 = "12_Product_1001_Astrology_Purple_FU.swf"
                    ' The fixed twelve-sign movie replaces xAdFileName4, so the field keeps this
                    ' name for later calls.
                    xFullFilename = xMapPath & "\Manager\Flash\" & xAdFileName4

                    Dim xForDate As String
                    xForDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFullFilename
                    ' xPageTitle and xStarSign_D keep their last values here, because this branch
                    ' sets neither.
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("ForDate", xForDate)

                    ' The _D sign texts map to Line1 through Line12 in zodiac order, Aries first
                    ' and Pisces last.
                    AxShockwaveFlash4.SetVariable("Line1", xAries_D)
                    AxShockwaveFlash4.SetVariable("Line2", xTaurus_D)
                    AxShockwaveFlash4.SetVariable("Line3", xGemini_D)
                    AxShockwaveFlash4.SetVariable("Line4", xCancer_D)
                    AxShockwaveFlash4.SetVariable("Line5", xLeo_D)
                    AxShockwaveFlash4.SetVariable("Line6", xVirgo_D)
                    AxShockwaveFlash4.SetVariable("Line7", xLibra_D)
                    AxShockwaveFlash4.SetVariable("Line8", xScorpio_D)
                    AxShockwaveFlash4.SetVariable("Line9", xSagittarius_D)
                    AxShockwaveFlash4.SetVariable("Line10", xCapricorn_D)
                    AxShockwaveFlash4.SetVariable("Line11", xAquarius_D)
                    AxShockwaveFlash4.SetVariable("Line12", xPisces_D)
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    AxShockwaveFlash4.Play()

                End If
            Catch ex As Exception
                ' Flash-stage errors for panel D are tagged "DSP_Horoscope4_2", and the method
                ' still continues to the log and timer.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Horoscope4_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' The display is logged even when a stage above failed.
        EnterDisplayLog(xCampaignName, xDuration)

        'This timer is the preset to the duration of this panel prior to the hiding of this panel
        DisplayTimer.Interval = (xDuration + 1) * 1000

        ' With a 5 second duration the interval is (5 + 1) * 1000 = 6000 ms. This is the same
        ' DisplayTimer panel C sets, so whichever method runs last decides the interval.
        DisplayTimer.Enabled = True

    End Sub

End Class
