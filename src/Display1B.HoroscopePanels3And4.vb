' Fills the horoscope Flash panels C and D of the Display1B form. Each method docks or sizes its
' Shockwave control and reads the current campaign row by xCampaignID into form-level fields, with
' defaults for nulls. Then, when that panel's ad type is "Horoscope", it calls GetHoroscope_C or
' GetHoroscope_D and pushes sign texts into the Flash movie through SetVariable. Random mode shows
' one randomly picked sign, and any other horoscope type loads a fixed movie listing all twelve
' signs. Both methods overwrite the same campaign fields, such as xAdvertiserTitle, xTemplate and
' xLayout. Each ends by writing a display log entry, and errors at each stage go to
' Main.UpdateStatusLog under their own tag.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports Dart.PowerTCP.Ftp

Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows and sizes the panel C Flash control and refreshes the campaign fields from the
    ''' database. Only when xAdType3 is "Horoscope" does it load and start a horoscope movie. The
    ''' display log entry at the end is still written after a caught database or Flash error.
    ''' </summary>
    Private Sub ShowHoroscope3()

        AxShockwaveFlash3.Show()

        'Get from Database
        Dim sqlConnH As New SqlConnection(My.Settings.ixsaVexConnectionString)
        Dim sqlstrH As String
        Dim sqlcmdH As SqlDataAdapter
        Dim dsH As DataSet
        Dim dtRowCountH As Int32

        ' With xDisplayFill set, the control fills its container. Otherwise it gets the fixed
        ' panel C size, pinned to the top-left corner. For example, xDisplayPanelC_W = 640 and
        ' xDisplayPanelC_H = 360 give a 640 by 360 control at (0, 0).
        If xDisplayFill = True Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        'GET CAMPAIGN DETAILS FROM DATABASE
        Try

            ' The campaign id is bound as a parameter, after CStr turns it into a string, rather
            ' than being concatenated into the SQL text.
            sqlstrH = "SELECT * FROM Campaign WHERE " & "CampaignID = @CampaignID"
            sqlcmdH = New SqlDataAdapter(sqlstrH, sqlConnH)
            sqlcmdH.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            dsH = New DataSet
            ' Fill opens the connection on demand and returns it to its closed state, which is why
            ' no Open call appears. The rows land in a table named daCampaignView, which the lines
            ' below read by name.
            sqlcmdH.Fill(dsH, "daCampaignView")
            dtRowCountH = dsH.Tables("daCampaignView").Rows.Count

            ' Only the first row is read. With no matching row, none of the fields below are
            ' touched, and they keep whatever an earlier call left in them.
            If dtRowCountH > 0 Then
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsH.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = dsH.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If
                ' The AdName column feeds both xCampaignName here and xAdName just below, so after
                ' a successful read the two hold the same text.
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsH.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = dsH.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = dsH.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = dsH.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = dsH.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' A null colour falls back to black, which is applied to the control's BGColor
                ' before the movie is loaded.
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = dsH.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If
                ' A null language defaults to EN.
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("Language3")) Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = dsH.Tables("daCampaignView").Rows(0).Item("Language3")
                End If
                ' A null horoscope type defaults to "Random", which selects the single-sign branch
                ' further down.
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")) Then
                    xHoroscopeType3 = "Random"
                Else
                    xHoroscopeType3 = dsH.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = dsH.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If
                ' A value longer than three characters is treated as a file name and prefixed with
                ' the audio folder. For example, "intro.mp3" becomes xMapPath &
                ' "\Manager\Audio\intro.mp3". An empty or shorter value is passed to the movie
                ' unchanged.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3
            End If

            sqlConnH.Close()

        Catch ex As Exception

            ' The connection is closed here as well, so a failed query does not leave it open. The
            ' error is logged under DSP1B_Horoscope3_1 and execution continues, so the display
            ' still runs using field values from an earlier call.
            sqlConnH.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1B_Horoscope3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        'DISPLAY HOROSCOPE
        If xAdType3 = "Horoscope" Then

            ' This call sits outside the inner Try. An exception from it leaves this method
            ' without reaching EnterDisplayLog.
            GetHoroscope_C()

            Try
                Dim FlashMovie_3 As String
                ' The movie path uses xAdFileName3, not the xAdFileName just read from the
                ' campaign row. The non-random branch below replaces it with a fixed file.
                FlashMovie_3 = xMapPath & "\Manager\Flash\" & xAdFileName3

                AxShockwaveFlash3.BGColor = xPanelC_BGColor

                ' Only the exact string "Random" picks a single sign. Any other value falls
                ' through to the twelve-line movie.
                If xHoroscopeType3 = "Random" Then

                    Dim xHoroscope As String = ""
                    Dim xTodayDate As String

                    Dim oRandomHC As Random
                    Dim iRandomHC As Integer
                    oRandomHC = New Random()
                    ' Next(0, 12) returns 0 through 11, so exactly one of the twelve checks below
                    ' matches, in zodiac order from Aries to Pisces. A new clock-seeded Random is
                    ' created on every call.
                    iRandomHC = oRandomHC.Next(0, 12)

                    If iRandomHC = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_C = "Aries.png"
                        xHoroscope = xAries_C
                    End If
                    If iRandomHC = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_C = "Taurus.png"
                        xHoroscope = xTaurus_C
                    End If
                    If iRandomHC = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_C = "Gemini.png"
                        xHoroscope = xGemini_C
                    End If
                    If iRandomHC = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_C = "Cancer.png"
                        xHoroscope = xCancer_C
                    End If
                    If iRandomHC = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_C = "Leo.png"
                        xHoroscope = xLeo_C
                    End If
                    If iRandomHC = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_C = "Virgo.png"
                        xHoroscope = xVirgo_C
                    End If
                    If iRandomHC = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_C = "Libra.png"
                        xHoroscope = xLibra_C
                    End If
                    If iRandomHC = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_C = "Scorpio.png"
                        xHoroscope = xScorpio_C
                    End If
                    If iRandomHC = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_C = "Sagittarius.png"
                        xHoroscope = xSagittarius_C
                    End If
                    If iRandomHC = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_C = "Capricorn.png"
                        xHoroscope = xCapricorn_C
                    End If
                    If iRandomHC = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_C = "Aquarius.png"
                        xHoroscope = xAquarius_C
                    End If
                    If iRandomHC = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_C = "Pisces.png"
                        xHoroscope = xPisces_C
                    End If

                    ' The bare image name chosen above becomes a full path. For example, index 4
                    ' picks Leo, and xStarSign_C becomes xMapPath & "\Manager\WxIcons\Leo.png".
                    xStarSign_C = xMapPath & "\Manager\WxIcons\" & xStarSign_C
                    ' LongDate uses the current culture's long date pattern, so the date text
                    ' shown depends on the machine's regional settings.
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The running movie is stopped before Movie is replaced. The variables are set
                    ' only after the new movie is assigned, so they reach that movie, and Play
                    ' starts it last.
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = FlashMovie_3
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    AxShockwaveFlash3.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash3.SetVariable("Horoscope", xHoroscope)
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)
                    AxShockwaveFlash3.Play()

                Else

                    ' The fixed twelve-sign movie overrides xAdFileName3. That new value stays in
                    ' the field, so later calls build their movie path from it too.
                    xAdFileName3 = "12_Product_1001_Astrology_Purple_FU.swf"
                    FlashMovie_3 = xMapPath & "\Manager\Flash\" & xAdFileName3
                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    'SetVariable
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = FlashMovie_3
                    ' xPageTitle and xStarSign_C are not assigned on this path. The movie receives
                    ' whatever values an earlier run left, and xPageTitle may have been set by
                    ' panel D.
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    ' This movie takes the date as ForDate rather than TodayDate.
                    AxShockwaveFlash3.SetVariable("ForDate", xForDate)
                    ' The twelve sign texts go to Line1 through Line12 in zodiac order, Aries
                    ' first and Pisces last, matching the index order of the random branch.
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

                ' Movie errors use a separate tag, DSP1B_Horoscope3_2, so the log shows whether
                ' the database read or the Flash setup failed.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP1B_Horoscope3_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)

            End Try

        End If

        ' This runs for every ad type, not just Horoscope. It logs the campaign name read above,
        ' or the previous one if the read failed, together with xDuration.
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub

    ''' <summary>
    ''' This is the panel D counterpart of ShowHoroscope3, using the _D sign fields, PanelD_BGColor,
    ''' Language4, HoroscopeType4 and Audio4. It shares xPageTitle and xCampaignName with
    ''' panel C, so whichever panel runs last leaves its values in them.
    ''' </summary>
    Private Sub ShowHoroscope4()

        AxShockwaveFlash4.Show()

        'Get from Database
        Dim sqlConnH As New SqlConnection(My.Settings.ixsaVexConnectionString)
        Dim sqlstrH As String
        Dim sqlcmdH As SqlDataAdapter
        Dim dsH As DataSet
        Dim dtRowCountH As Int32

        ' Same sizing rule as panel C, but using the panel D width and height.
        If xDisplayFill = True Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        'GET CAMPAIGN DETAILS FROM DATABASE
        Try

            sqlstrH = "SELECT * FROM Campaign WHERE " & "CampaignID = @CampaignID"
            sqlcmdH = New SqlDataAdapter(sqlstrH, sqlConnH)
            ' The same parameterized query as panel C, so both panels read the row of the single
            ' current xCampaignID.
            sqlcmdH.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            dsH = New DataSet
            sqlcmdH.Fill(dsH, "daCampaignView")
            dtRowCountH = dsH.Tables("daCampaignView").Rows.Count

            ' As with panel C, a missing row leaves these fields unchanged. Because the fields are
            ' shared, they may still hold values written by panel C.
            If dtRowCountH > 0 Then
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsH.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = dsH.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsH.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                ' AdName again feeds both xCampaignName and xAdName, overwriting what panel C
                ' stored in them.
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = dsH.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = dsH.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = dsH.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = dsH.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' Only the colour, language, horoscope type and audio fields are specific to panel
                ' D. The fields above overwrite the same ones panel C writes.
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = dsH.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("Language4")) Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = dsH.Tables("daCampaignView").Rows(0).Item("Language4")
                End If
                ' As with panel C, a null type means "Random", and any non-null value other than
                ' exactly "Random" selects the twelve-line movie.
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")) Then
                    xHoroscopeType4 = "Random"
                Else
                    xHoroscopeType4 = dsH.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")
                End If
                If IsDBNull(dsH.Tables("daCampaignView").Rows(0).Item("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = dsH.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If
                ' Same audio rule as panel C: a name longer than three characters gets the audio
                ' folder prefix.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4
            End If

            sqlConnH.Close()

        Catch ex As Exception

            ' The connection is closed on failure too. The DSP1B_Horoscope4_1 tag marks a panel D
            ' database error, and execution continues into the display.
            sqlConnH.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1B_Horoscope4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        'DISPLAY HOROSCOPE
        If xAdType4 = "Horoscope" Then

            ' As with GetHoroscope_C, this call is outside the inner Try, so an exception from it
            ' skips the display log below.
            GetHoroscope_D()

            Try
                Dim FlashMovie_4 As String
                ' The path uses xAdFileName4, which this method itself sets only in the non-random
                ' branch.
                FlashMovie_4 = xMapPath & "\Manager\Flash\" & xAdFileName4

                AxShockwaveFlash4.BGColor = xPanelD_BGColor

                If xHoroscopeType4 = "Random" Then

                    Dim xHoroscope As String = ""
                    Dim xTodayDate As String

                    Dim oRandomHD As Random
                    Dim iRandomHD As Integer
                    oRandomHD = New Random()
                    ' This is a separate clock-seeded Random instance. Two instances created
                    ' within the same clock tick yield the same sequence, so panels C and D run
                    ' back to back can land on the same sign.
                    iRandomHD = oRandomHD.Next(0, 12)

                    If iRandomHD = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_D = "Aries.png"
                        xHoroscope = xAries_D
                    End If
                    If iRandomHD = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_D = "Taurus.png"
                        xHoroscope = xTaurus_D
                    End If
                    If iRandomHD = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_D = "Gemini.png"
                        xHoroscope = xGemini_D
                    End If
                    If iRandomHD = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_D = "Cancer.png"
                        xHoroscope = xCancer_D
                    End If
                    If iRandomHD = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_D = "Leo.png"
                        xHoroscope = xLeo_D
                    End If
                    If iRandomHD = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_D = "Virgo.png"
                        xHoroscope = xVirgo_D
                    End If
                    If iRandomHD = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_D = "Libra.png"
                        xHoroscope = xLibra_D
                    End If
                    If iRandomHD = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_D = "Scorpio.png"
                        xHoroscope = xScorpio_D
                    End If
                    If iRandomHD = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_D = "Sagittarius.png"
                        xHoroscope = xSagittarius_D
                    End If
                    If iRandomHD = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_D = "Capricorn.png"
                        xHoroscope = xCapricorn_D
                    End If
                    If iRandomHD = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_D = "Aquarius.png"
                        xHoroscope = xAquarius_D
                    End If
                    If iRandomHD = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_D = "Pisces.png"
                        xHoroscope = xPisces_D
                    End If

                    ' The image name becomes a full path under the WxIcons folder, as in panel C.
                    xStarSign_D = xMapPath & "\Manager\WxIcons\" & xStarSign_D
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' Stop, then assign Movie, then set the variables, then Play, in the same
                    ' order as panel C, so the values reach the newly loaded movie.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = FlashMovie_4
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash4.SetVariable("Horoscope", xHoroscope)
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    AxShockwaveFlash4.Play()

                Else

                    ' Panel D also switches to the fixed twelve-sign movie and keeps that file
                    ' name in xAdFileName4.
                    xAdFileName4 = "12_Product_1001_Astrology_Purple_FU.swf"
                    FlashMovie_4 = xMapPath & "\Manager\Flash\" & xAdFileName4
                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    'SetVariable
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = FlashMovie_4
                    ' xPageTitle and xStarSign_D are not assigned on this path, so they carry
                    ' values left from an earlier run. xPageTitle may have been set by panel C.
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("ForDate", xForDate)
                    ' The panel D sign texts fill Line1 through Line12 from Aries to Pisces.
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

                Console.WriteLine(ex.Message)
                ' A panel D Flash error is logged under DSP1B_Horoscope4_2, separate from the
                ' database tag above.
                xFunctionName = "DSP1B_Horoscope4_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)

            End Try

        End If

        ' This runs for every ad type. It logs whatever xCampaignName holds after the read above,
        ' together with xDuration.
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub

End Class
