' Fills one of two Flash display panels with a horoscope campaign: ShowHoroscope1 drives
' AxShockwaveFlash1 (panel A) and ShowHoroscope2 drives AxShockwaveFlash2 (panel B), and both
' follow the same sequence. Each sizes its control, copies the Campaign row for xCampaignID into
' form-level fields, and, when that panel's ad type is "Horoscope", calls GetHoroscope_A or
' GetHoroscope_B and then hands the per-sign fields ending in _A or _B to the movie as Flash
' variables. A "Random" horoscope type shows one randomly picked sign, and any other type loads a
' fixed movie that lists all twelve signs. Both methods then write a display log entry and start
' the shared DisplayTimer, reading xCampaignID, the ad type and xDuration from fields that are set
' outside these methods.
Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ' --------------------------------------------------------------------
    ' SHOW THE CAMPAIGN ON SCREEN (Panel A)
    ' --------------------------------------------------------------------
    Private Sub ShowHoroscope1()

        ' Display object
        AxShockwaveFlash1.Show()
        ' Fill mode lets the control take the whole client area and ignores the configured panel
        ' size; otherwise the control is undocked and pinned to the top-left corner at the panel A
        ' width and height.
        If xDisplayFill = True Then
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash1.Dock = DockStyle.None
            ' Dock must be None before Size and Location are set, because a docked control has its
            ' bounds overridden by its container.
            AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New Point(0, 0)

        End If

        ' Get the campaign details
        Dim ConStr As String
        ConStr = My.Settings.ixsaVexConnectionString
        ' A new connection is created on every call, so no connection state carries over between
        ' displays.
        Dim MyConnection As New SqlClient.SqlConnection(ConStr)
        Try

            Dim SqlString As String
            ' The campaign ID is passed as a parameter rather than joined into the SQL text, so
            ' its value cannot alter the query.
            SqlString = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaignView As New SqlClient.SqlDataAdapter(SqlString, MyConnection)
            ' CStr sends the ID as a string, which makes AddWithValue type the parameter as text;
            ' SQL Server then converts it to match the CampaignID column.
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet()
            ' Fill opens the connection if it is closed and closes it again afterwards, so no
            ' explicit Open is needed; the result lands in a table named daCampaignView inside ds.
            daCampaignView.Fill(ds, "daCampaignView")
            Dim daCampaignView_n As Integer = ds.Tables("daCampaignView").Rows.Count()
            ' When no row matches, every campaign field keeps the value left by the previous
            ' display, and the method goes on to render and log with those values.
            If daCampaignView_n > 0 Then
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CType(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CType(ds.Tables("daCampaignView").Rows(0)("AdFileName"), String)
                End If
                ' The AdName column feeds two fields, xCampaignName here and xAdName below;
                ' xCampaignName is the one later passed to the display log.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CType(ds.Tables("daCampaignView").Rows(0)("AdName"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CType(ds.Tables("daCampaignView").Rows(0)("AdName"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = CType(ds.Tables("daCampaignView").Rows(0)("MediaType"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CType(ds.Tables("daCampaignView").Rows(0)("Template"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CType(ds.Tables("daCampaignView").Rows(0)("Layout"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor")) Then
                    ' A null colour falls back to black in the "#000000" string form, which is the
                    ' form later handed to the Flash control's BGColor.
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = CType(ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Language1")) Then
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = CType(ds.Tables("daCampaignView").Rows(0)("Language1"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("HoroscopeType1")) Then
                    ' A null horoscope type is treated as "Random", so a campaign without this
                    ' column set shows a single random sign.
                    xHoroscopeType1 = "Random"
                Else
                    xHoroscopeType1 = CType(ds.Tables("daCampaignView").Rows(0)("HoroscopeType1"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Audio1")) Then
                    xAudio1 = ""
                Else
                    xAudio1 = CType(ds.Tables("daCampaignView").Rows(0)("Audio1"), String)
                End If
                ' Only values longer than three characters become full paths. For example,
                ' "news.mp3" becomes xMapPath & "\Manager\Audio\news.mp3", while an empty or very
                ' short value is passed to the movie unchanged.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1
            End If

            ' Close is harmless here even though Fill has already closed the connection; closing a
            ' closed SqlConnection does nothing.
            MyConnection.Close()

        Catch Ex As Exception
            ' Query errors are logged under the tag "DSP_Horoscope1_1" and are not rethrown, so
            ' the method still goes on to the Flash, log and timer steps using whatever field
            ' values it already had.
            MyConnection.Close()
            Console.WriteLine(Ex.Message)
            xFunctionName = "DSP_Horoscope1_1"
            xValue = "Error: " & Ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' xAdType decides whether panel A is filled at all; for any other value the movie is left
        ' untouched, but the display log entry and the timer still run below.
        If xAdType = "Horoscope" Then
            ' GetHoroscope_A is called before any movie variable is set, because both branches
            ' below read the xAries_A to xPisces_A fields.
            GetHoroscope_A()
            Try

                ' Set the movie file path
                Dim xSWF As String
                ' The movie path is built from the AdFileName just read from the campaign row,
                ' e.g. xMapPath & "\Manager\Flash\" & "sign.swf".
                xSWF = xMapPath & "\Manager\Flash\" & xAdFileName

                AxShockwaveFlash1.BGColor = xPanelA_BGColor

                ' Change the text
                If xHoroscopeType1 = "Random" Then
                    Dim xHoroscope As String = ""
                    Dim Number As New Random()
                    ' Random.Next(0, 12) returns a value from 0 through 11, so exactly one of the
                    ' twelve blocks below always matches. A fresh Random is seeded from the clock
                    ' on each call, and each block sets the sign name, its icon file name and its
                    ' text together.
                    Dim numberGenerated As Integer = Number.Next(0, 12)
                    If numberGenerated = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_A = "Aries.png"
                        xHoroscope = xAries_A
                    End If
                    If numberGenerated = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_A = "Taurus.png"
                        xHoroscope = xTaurus_A
                    End If
                    If numberGenerated = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_A = "Gemini.png"
                        xHoroscope = xGemini_A
                    End If
                    If numberGenerated = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_A = "Cancer.png"
                        xHoroscope = xCancer_A
                    End If
                    If numberGenerated = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_A = "Leo.png"
                        xHoroscope = xLeo_A
                    End If
                    If numberGenerated = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_A = "Virgo.png"
                        xHoroscope = xVirgo_A
                    End If
                    If numberGenerated = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_A = "Libra.png"
                        xHoroscope = xLibra_A
                    End If
                    If numberGenerated = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_A = "Scorpio.png"
                        xHoroscope = xScorpio_A
                    End If
                    If numberGenerated = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_A = "Sagittarius.png"
                        xHoroscope = xSagittarius_A
                    End If
                    If numberGenerated = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_A = "Capricorn.png"
                        xHoroscope = xCapricorn_A
                    End If
                    If numberGenerated = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_A = "Aquarius.png"
                        xHoroscope = xAquarius_A
                    End If
                    If numberGenerated = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_A = "Pisces.png"
                        xHoroscope = xPisces_A
                    End If


                    ' The icon file name chosen above is turned into a full path under
                    ' \Manager\WxIcons, e.g. "Leo.png" becomes xMapPath &
                    ' "\Manager\WxIcons\Leo.png".
                    xStarSign_A = xMapPath & "\Manager\WxIcons\" & xStarSign_A

                    Dim xToday As String
                    ' LongDate formatting follows the current culture, so the date text the movie
                    ' shows depends on the machine's regional settings.
                    xToday = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The running movie is stopped before Movie is replaced, and the variables are
                    ' set only after the new movie is assigned, so they apply to the newly loaded
                    ' file and not to the old one; Play then starts it.
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xSWF
                    ' These variable names (PageTitle, StarSign, TodayDate, Horoscope, Audio1) are
                    ' the ones the random-sign movie reads, so renaming any of them here breaks
                    ' the link with the movie.
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    AxShockwaveFlash1.SetVariable("TodayDate", xToday)
                    AxShockwaveFlash1.SetVariable("Horoscope", xHoroscope)
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    AxShockwaveFlash1.Play()



                Else
                    ' The non-random type ignores the campaign's AdFileName and always loads this
                    ' fixed twelve-line movie, overwriting xAdFileName for later readers.
                    xAdFileName = "12_Product_1001_Astrology_Purple_FU.swf"
                    xSWF = xMapPath & "\Manager\Flash\" & xAdFileName

                    Dim xForDate As String
                    xForDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xSWF
                    ' This branch does not assign xPageTitle or xStarSign_A, so the movie receives
                    ' whatever values those fields already hold from earlier code.
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    AxShockwaveFlash1.SetVariable("ForDate", xForDate)
                    ' Line1 to Line12 map to the signs in zodiac order, Aries through Pisces,
                    ' matching the order of the random branch's indexes 0 to 11.
                    AxShockwaveFlash1.SetVariable("Line1", xAries_A)
                    AxShockwaveFlash1.SetVariable("Line2", xTaurus_A)
                    AxShockwaveFlash1.SetVariable("Line3", xGemini_A)
                    AxShockwaveFlash1.SetVariable("Line4", xCancer_A)
                    AxShockwaveFlash1.SetVariable("Line5", xLeo_A)
                    AxShockwaveFlash1.SetVariable("Line6", xVirgo_A)
                    AxShockwaveFlash1.SetVariable("Line7", xLibra_A)
                    AxShockwaveFlash1.SetVariable("Line8", xScorpio_A)
                    AxShockwaveFlash1.SetVariable("Line9", xSagittarius_A)
                    AxShockwaveFlash1.SetVariable("Line10", xCapricorn_A)
                    AxShockwaveFlash1.SetVariable("Line11", xAquarius_A)
                    AxShockwaveFlash1.SetVariable("Line12", xPisces_A)
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    AxShockwaveFlash1.Play()
                End If

            Catch Ex As Exception
                Console.WriteLine(Ex.Message)
                xFunctionName = "DSP_Horoscope1_2"
                xValue = "Error: " & Ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' Write to the display log
        EnterDisplayLog(xCampaignName, xDuration)

        ' Set the display timer
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' The interval computed just above is one second longer than the campaign duration, e.g.
        ' an xDuration of 10 gives 11000 ms; enabling the timer starts the countdown for this
        ' display.
        DisplayTimer.Enabled = True
        ' Timer and log are reached on every path, including failed queries and non-horoscope ad
        ' types, because both exception handlers swallow their errors.
        Return

    End Sub

    ' --------------------------------------------------------------------
    ' SHOW THE CAMPAIGN ON SCREEN (Panel B)
    ' --------------------------------------------------------------------
    Private Sub ShowHoroscope2()

        ' Display object
        AxShockwaveFlash2.Show()
        ' Panel B follows the same fill-or-fixed layout rule as panel A, but uses the panel B
        ' width and height fields.
        If xDisplayFill = True Then
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = DockStyle.None
            ' Dock is cleared first so the explicit size and the origin location take effect.
            AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New Point(0, 0)
        End If

        ' Get the campaign details
        Dim ConStr As String
        ConStr = My.Settings.ixsaVexConnectionString
        Dim MyConnection As New SqlClient.SqlConnection(ConStr)
        Try
            Dim SqlString As String
            SqlString = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaignView As New SqlClient.SqlDataAdapter(SqlString, MyConnection)
            ' The same campaign ID and query as panel A are used; only the panel-specific columns
            ' read below differ.
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet()
            daCampaignView.Fill(ds, "daCampaignView")
            Dim daCampaignView_n As Integer = ds.Tables("daCampaignView").Rows.Count()
            ' If no row is found, the panel B fields keep their previous values, as in panel A.
            If daCampaignView_n > 0 Then
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CType(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CType(ds.Tables("daCampaignView").Rows(0)("AdFileName"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CType(ds.Tables("daCampaignView").Rows(0)("AdName"), String)
                End If
                ' As with panel A, both xCampaignName and xAdName come from the AdName column.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CType(ds.Tables("daCampaignView").Rows(0)("AdName"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = CType(ds.Tables("daCampaignView").Rows(0)("MediaType"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CType(ds.Tables("daCampaignView").Rows(0)("Template"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CType(ds.Tables("daCampaignView").Rows(0)("Layout"), String)
                End If
                ' Panel B reads its own colour, language, horoscope type and audio columns, each
                ' with the same fallbacks as panel A: black, "EN", "Random" and empty.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelB_BGColor")) Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = CType(ds.Tables("daCampaignView").Rows(0)("PanelB_BGColor"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Language2")) Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = CType(ds.Tables("daCampaignView").Rows(0)("Language2"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("HoroscopeType2")) Then
                    xHoroscopeType2 = "Random"
                Else
                    xHoroscopeType2 = CType(ds.Tables("daCampaignView").Rows(0)("HoroscopeType2"), String)
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Audio2")) Then
                    xAudio2 = ""
                Else
                    xAudio2 = CType(ds.Tables("daCampaignView").Rows(0)("Audio2"), String)
                End If
                ' The audio file name gets the same length test and \Manager\Audio prefix as panel
                ' A.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2

            End If
            MyConnection.Close()
        Catch Ex As Exception
            ' Errors are logged under "DSP_Horoscope2_1" and swallowed, so rendering, logging and
            ' the timer still run.
            MyConnection.Close()
            Console.WriteLine(Ex.Message)
            xFunctionName = "DSP_Horoscope2_1"
            xValue = "Error: " & Ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' xAdType2, not xAdType, decides whether panel B shows a horoscope, so the two panels can
        ' carry different ad types.
        If xAdType2 = "Horoscope" Then
            ' GetHoroscope_B is called before the xAries_B to xPisces_B fields are read in either
            ' branch.
            GetHoroscope_B()
            Try

                ' Set the movie file path
                Dim xSWF As String
                ' Panel B builds its movie path from xAdFileName2, not from the xAdFileName value
                ' that the query above fills in.
                xSWF = xMapPath & "\Manager\Flash\" & xAdFileName2

                AxShockwaveFlash2.BGColor = xPanelB_BGColor

                If xHoroscopeType2 = "Random" Then
                    Dim xHoroscope As String = ""
                    Dim Number As New Random()
                    ' Index 0 to 11 picks one sign; xPageTitle is shared with panel A, while the
                    ' icon and text use the _B fields.
                    Dim numberGenerated As Integer = Number.Next(0, 12)
                    If numberGenerated = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_B = "Aries.png"
                        xHoroscope = xAries_B
                    End If
                    If numberGenerated = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_B = "Taurus.png"
                        xHoroscope = xTaurus_B
                    End If
                    If numberGenerated = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_B = "Gemini.png"
                        xHoroscope = xGemini_B
                    End If
                    If numberGenerated = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_B = "Cancer.png"
                        xHoroscope = xCancer_B
                    End If
                    If numberGenerated = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_B = "Leo.png"
                        xHoroscope = xLeo_B
                    End If
                    If numberGenerated = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_B = "Virgo.png"
                        xHoroscope = xVirgo_B
                    End If
                    If numberGenerated = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_B = "Libra.png"
                        xHoroscope = xLibra_B
                    End If
                    If numberGenerated = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_B = "Scorpio.png"
                        xHoroscope = xScorpio_B
                    End If
                    If numberGenerated = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_B = "Sagittarius.png"
                        xHoroscope = xSagittarius_B
                    End If
                    If numberGenerated = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_B = "Capricorn.png"
                        xHoroscope = xCapricorn_B
                    End If
                    If numberGenerated = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_B = "Aquarius.png"
                        xHoroscope = xAquarius_B
                    End If
                    If numberGenerated = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_B = "Pisces.png"
                        xHoroscope = xPisces_B
                    End If

                    ' The chosen icon name becomes a full path under \Manager\WxIcons, as in panel
                    ' A.
                    xStarSign_B = xMapPath & "\Manager\WxIcons\" & xStarSign_B

                    Dim xToday As String
                    xToday = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = xSWF
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    AxShockwaveFlash2.SetVariable("TodayDate", xToday)
                    AxShockwaveFlash2.SetVariable("Horoscope", xHoroscope)
                    ' The movie variable is named Audio1 on both panels, so panel B passes xAudio2
                    ' under that name.
                    AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                    AxShockwaveFlash2.Play()
                Else
                    ' The fixed twelve-line movie replaces xAdFileName2, so later reads of that
                    ' field see this file name.
                    xAdFileName2 = "12_Product_1001_Astrology_Purple_FU.swf"

                    xSWF = xMapPath & "\Manager\Flash\" & xAdFileName2

                    Dim xForDate As String
                    xForDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = xSWF
                    ' xPageTitle and xStarSign_B are not set in this branch and carry over from
                    ' earlier code; xPageTitle is the same field panel A writes.
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    AxShockwaveFlash2.SetVariable("ForDate", xForDate)
                    AxShockwaveFlash2.SetVariable("Line1", xAries_B)
                    AxShockwaveFlash2.SetVariable("Line2", xTaurus_B)
                    AxShockwaveFlash2.SetVariable("Line3", xGemini_B)
                    AxShockwaveFlash2.SetVariable("Line4", xCancer_B)
                    AxShockwaveFlash2.SetVariable("Line5", xLeo_B)
                    AxShockwaveFlash2.SetVariable("Line6", xVirgo_B)
                    AxShockwaveFlash2.SetVariable("Line7", xLibra_B)
                    AxShockwaveFlash2.SetVariable("Line8", xScorpio_B)
                    AxShockwaveFlash2.SetVariable("Line9", xSagittarius_B)
                    AxShockwaveFlash2.SetVariable("Line10", xCapricorn_B)
                    AxShockwaveFlash2.SetVariable("Line11", xAquarius_B)
                    AxShockwaveFlash2.SetVariable("Line12", xPisces_B)
                    AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                    AxShockwaveFlash2.Play()
                End If

            Catch Ex As Exception
                Console.WriteLine(Ex.Message)
                xFunctionName = "DSP_Horoscope2_2"
                xValue = "Error: " & Ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' Write to the display log
        EnterDisplayLog(xCampaignName, xDuration)

        ' Set the display timer
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' Both panels use the same DisplayTimer and xDuration, so starting panel B resets the
        ' interval panel A may have set, here again xDuration plus one second.
        DisplayTimer.Enabled = True
        Return

    End Sub


End Class
