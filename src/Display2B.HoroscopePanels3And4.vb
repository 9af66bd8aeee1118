' Shows a horoscope ad in one of two Flash panels, C or D, each handled by its own method with the
' same steps. Each method sizes its Flash control, then reads the current campaign's row (looked
' up by xCampaignID) into form-level fields. Only when that panel's ad type is "Horoscope" does it
' call the panel's horoscope loader and pass sign texts into a Flash movie as named variables:
' either one randomly picked sign or all twelve. The panels share xPageTitle, xCampaignName and
' the general campaign fields, so whichever method ran last leaves its values there. Both methods
' end by writing a display log entry, whatever happened earlier.
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form


#Region "+++++++++++++++++ FLASH HOROSCOPE +++++++++++++++++"

    ''' <summary>
    ''' Runs in three stages whose failures are kept apart: the campaign read, the movie setup, and
    ''' the logging. If the read fails, the error is logged and the movie setup still runs with
    ''' whatever the fields held before. If the movie setup fails, the error is logged and the
    ''' display log entry is still written.
    ''' </summary>
    Private Sub ShowHoroscope3()
        'FLASH Panel C
        AxShockwaveFlash3.Show()
        ' With fill on, the control takes all of its container and the configured size is ignored.
        ' Otherwise it is pinned at the container's top-left corner with the Panel C width and
        ' height.
        If xDisplayFill = True Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        ' Each method builds its own connection.
        Dim strConnection As String = (My.Settings.ixsaVexConnectionString)
        ' The connection is only constructed here. Fill opens it for the query and returns it to
        ' its closed state, so on success the Close calls below have nothing left open.
        Dim TheConnection As New System.Data.SqlClient.SqlConnection(strConnection)

        Try
            'Get Campaign Details
            Dim SQLstring As String = "SELECT * FROM Campaign WHERE CampaignID = '" & xCampaignID & "'"
            ' Only the first row of the result is read below, even if more than one campaign row
            ' matches xCampaignID.
            Dim TheDataAdapter As New System.Data.SqlClient.SqlDataAdapter(SQLstring, TheConnection)
            Dim TheDataSet As New DataSet()
            Dim RecordCount As Integer
            TheDataAdapter.Fill(TheDataSet, "daCampaignView")
            RecordCount = TheDataSet.Tables("daCampaignView").Rows.Count
            ' When no row matches, every field below keeps the value it had before this call,
            ' including xCampaignName, which the log at the end uses.
            If RecordCount > 0 Then

                ' Each column follows the same pattern: a database null becomes a default, and any
                ' other value is cast to String. Most defaults are empty strings; the exceptions
                ' are the colour, the language and the horoscope type.
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CType(TheDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CType(TheDataSet.Tables("daCampaignView").Rows(0)("AdFileName"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CType(TheDataSet.Tables("daCampaignView").Rows(0)("AdName"), String)
                End If
                ' AdName feeds both xCampaignName and xAdName, so the two always get the same
                ' value from this row.
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CType(TheDataSet.Tables("daCampaignView").Rows(0)("AdName"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = CType(TheDataSet.Tables("daCampaignView").Rows(0)("MediaType"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CType(TheDataSet.Tables("daCampaignView").Rows(0)("Template"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CType(TheDataSet.Tables("daCampaignView").Rows(0)("Layout"), String)
                End If
                ' A null background colour falls back to "#000000". That string is later handed to
                ' the Flash control's BGColor, so the panel always gets a colour when a row is
                ' found.
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = CType(TheDataSet.Tables("daCampaignView").Rows(0)("PanelC_BGColor"), String)
                End If

                ' Language3 defaults to "EN". This method only stores it; it is not passed to the
                ' movie here.
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("Language3")) Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = CType(TheDataSet.Tables("daCampaignView").Rows(0)("Language3"), String)
                End If

                ' A null HoroscopeType3 means "Random", which selects the single-sign branch
                ' further down. Any other stored text selects the all-signs movie.
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("HoroscopeType3")) Then
                    xHoroscopeType3 = "Random"
                Else
                    xHoroscopeType3 = CType(TheDataSet.Tables("daCampaignView").Rows(0)("HoroscopeType3"), String)
                End If

                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = CType(TheDataSet.Tables("daCampaignView").Rows(0)("Audio3"), String)
                End If
                ' An audio name longer than three characters gets the full path. For example,
                ' "chime.mp3" becomes xMapPath & "\Manager\Audio\chime.mp3"; an empty one stays empty.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

            End If
            TheConnection.Close()

        Catch ex As Exception
            ' Closing again here covers a failure that happens while Fill still holds the
            ' connection open.
            TheConnection.Close()
            Console.WriteLine(ex.Message)
            ' The _1 suffix marks a failure in the campaign read and _2 a failure in the movie
            ' setup, so the status log shows which stage failed.
            xFunctionName = "DSP2B_Horoscope3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        ' xAdType3 and xAdFileName3 are set outside this method. For any ad type other than
        ' "Horoscope", the panel is shown and sized but no movie is loaded here.
        If xAdType3 = "Horoscope" Then
            ' GetHoroscope_C runs before any _C sign field is read, so both branches below pass on
            ' the texts it leaves in them.
            GetHoroscope_C()
            'FLASH PANEL C
            Try
                ' The movie path uses xAdFileName3, not the xAdFileName read from the campaign row
                ' above. For example, an xAdFileName3 of "a.swf" gives xMapPath &
                ' "\Manager\Flash\a.swf".
                Dim xFILE As String = xMapPath & "\Manager\Flash\" & xAdFileName3
                AxShockwaveFlash3.BGColor = xPanelC_BGColor
                If xHoroscopeType3 = "Random" Then
                    Dim xHoroscope As String = ""
                    Dim RandomClass As New Random()
                    ' Next(0, 12) excludes its upper bound, so it yields 0 to 11 and exactly one
                    ' of the twelve checks below matches. The index order runs from Aries at 0 to
                    ' Pisces at 11.
                    Dim RandomNumber As Integer = RandomClass.Next(0, 12)
                    If RandomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_C = "Aries.png"
                        xHoroscope = xAries_C
                    End If
                    If RandomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_C = "Taurus.png"
                        xHoroscope = xTaurus_C
                    End If
                    If RandomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_C = "Gemini.png"
                        xHoroscope = xGemini_C
                    End If
                    If RandomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_C = "Cancer.png"
                        xHoroscope = xCancer_C
                    End If
                    If RandomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_C = "Leo.png"
                        xHoroscope = xLeo_C
                    End If
                    If RandomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_C = "Virgo.png"
                        xHoroscope = xVirgo_C
                    End If
                    If RandomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_C = "Libra.png"
                        xHoroscope = xLibra_C
                    End If
                    If RandomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_C = "Scorpio.png"
                        xHoroscope = xScorpio_C
                    End If
                    If RandomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_C = "Sagittarius.png"
                        xHoroscope = xSagittarius_C
                    End If
                    If RandomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_C = "Capricorn.png"
                        xHoroscope = xCapricorn_C
                    End If
                    If RandomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_C = "Aquarius.png"
                        xHoroscope = xAquarius_C
                    End If
                    If RandomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_C = "Pisces.png"
                        xHoroscope = xPisces_C
                    End If
                    ' The bare icon file name chosen above becomes a full path. For example,
                    ' RandomNumber 4 sets "Leo", "Leo.png" and xLeo_C, and this line turns the
                    ' icon into xMapPath & "\Manager\WxIcons\Leo.png".
                    xStarSign_C = xMapPath & "\Manager\WxIcons\" & xStarSign_C
                    ' LongDate formatting follows the machine's regional settings, so the date
                    ' text the movie shows depends on the host culture.
                    Dim xTodayDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' Playback stops before the movie is swapped. The variables are set only after
                    ' Movie is assigned, so they go to the newly loaded movie, and Play then
                    ' starts it with those values in place.
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xFILE
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    AxShockwaveFlash3.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash3.SetVariable("Horoscope", xHoroscope)
                    ' Audio1 gets either the full audio path or the original short or empty value,
                    ' following the length rule applied during the read.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)
                    AxShockwaveFlash3.Play()
                Else
                    ' The all-signs branch always loads this fixed movie and overwrites
                    ' xAdFileName3 with it. The file name set elsewhere is ignored on this branch,
                    ' and afterwards the field holds the fixed name.
                    xAdFileName3 = "12_Product_1001_Astrology_Purple_FU.swf"
                    xFILE = xMapPath & "\Manager\Flash\" & xAdFileName3

                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xFILE
                    ' This branch does not set xPageTitle or xStarSign_C itself, so they reach the
                    ' movie with whatever values they hold at this point.
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    ' The date goes under the name ForDate here, against TodayDate in the
                    ' single-sign movie, so each movie reads it under its own variable name.
                    AxShockwaveFlash3.SetVariable("ForDate", xForDate)
                    ' Line1 to Line12 carry the sign texts in zodiac order, Aries to Pisces,
                    ' matching the index order used by the random branch.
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
                Console.WriteLine(ex.Message)
                ' No connection handling is needed here, since the database work finished in the
                ' earlier block.
                xFunctionName = "DSP2B_Horoscope3_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' Runs on every path, including when either stage failed or the ad type was not
        ' "Horoscope". It logs whatever xCampaignName and xDuration hold, which may come from an
        ' earlier campaign if the read failed or found no row.
        EnterDisplayLog(xCampaignName, xDuration)
    End Sub

    ''' <summary>
    ''' Panel D counterpart of ShowHoroscope3. It uses the _D fields, PanelD_BGColor, Language4,
    ''' HoroscopeType4, Audio4 and its own error tags, and it shares xPageTitle and
    ''' xCampaignName with Panel C.
    ''' </summary>
    Private Sub ShowHoroscope4()
        'FLASH Panel D
        AxShockwaveFlash4.Show()
        ' Sized the same way as Panel C, but with the Panel D width and height.
        If xDisplayFill = True Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        Dim strConnection As String = (My.Settings.ixsaVexConnectionString)
        ' A separate connection from Panel C's; Fill again opens and closes it around the query.
        Dim TheConnection As New System.Data.SqlClient.SqlConnection(strConnection)

        Try
            'Get Campaign Details
            Dim SQLstring As String = "SELECT * FROM Campaign WHERE CampaignID = '" & xCampaignID & "'"
            Dim TheDataAdapter As New System.Data.SqlClient.SqlDataAdapter(SQLstring, TheConnection)
            Dim TheDataSet As New DataSet()
            Dim RecordCount As Integer
            TheDataAdapter.Fill(TheDataSet, "daCampaignView")
            RecordCount = TheDataSet.Tables("daCampaignView").Rows.Count
            ' When no row matches, the shared fields and the _D settings keep their earlier
            ' values, and the shared ones may have been set by a Panel C run.
            If RecordCount > 0 Then

                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CType(TheDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CType(TheDataSet.Tables("daCampaignView").Rows(0)("AdFileName"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CType(TheDataSet.Tables("daCampaignView").Rows(0)("AdName"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CType(TheDataSet.Tables("daCampaignView").Rows(0)("AdName"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = CType(TheDataSet.Tables("daCampaignView").Rows(0)("MediaType"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CType(TheDataSet.Tables("daCampaignView").Rows(0)("Template"), String)
                End If
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CType(TheDataSet.Tables("daCampaignView").Rows(0)("Layout"), String)
                End If
                ' Only the Panel D colour column is read here and Panel C's colour field is left
                ' untouched, so each panel keeps its own background.
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = CType(TheDataSet.Tables("daCampaignView").Rows(0)("PanelD_BGColor"), String)
                End If

                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("Language4")) Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = CType(TheDataSet.Tables("daCampaignView").Rows(0)("Language4"), String)
                End If

                ' As with Panel C, a null means "Random", and any other text picks the all-signs
                ' movie.
                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("HoroscopeType4")) Then
                    xHoroscopeType4 = "Random"
                Else
                    xHoroscopeType4 = CType(TheDataSet.Tables("daCampaignView").Rows(0)("HoroscopeType4"), String)
                End If

                If IsDBNull(TheDataSet.Tables("daCampaignView").Rows(0)("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = CType(TheDataSet.Tables("daCampaignView").Rows(0)("Audio4"), String)
                End If
                ' Same rule as Panel C.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

            End If
            TheConnection.Close()

        Catch ex As Exception
            TheConnection.Close()
            Console.WriteLine(ex.Message)
            ' The Panel D tags _1 and _2 mirror Panel C's, so the status log can tell both the
            ' panel and the stage apart.
            xFunctionName = "DSP2B_Horoscope4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        ' xAdType4 alone decides whether this block runs; the campaign row read above has no
        ' effect on it.
        If xAdType4 = "Horoscope" Then
            ' Fills the _D sign texts that both branches below read.
            GetHoroscope_D()
            'FLASH PANEL D
            Try
                ' Built from xAdFileName4, which is set outside this method, just as Panel C uses
                ' its own field.
                Dim xFILE As String = xMapPath & "\Manager\Flash\" & xAdFileName4

                AxShockwaveFlash4.BGColor = xPanelD_BGColor
                If xHoroscopeType4 = "Random" Then
                    Dim xHoroscope As String = ""
                    Dim RandomClass As New Random()
                    ' This call makes its own Random instance for the pick, and nothing here ties
                    ' the result to Panel C's pick.
                    Dim RandomNumber As Integer = RandomClass.Next(0, 12)
                    If RandomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_D = "Aries.png"
                        xHoroscope = xAries_D
                    End If
                    If RandomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_D = "Taurus.png"
                        xHoroscope = xTaurus_D
                    End If
                    If RandomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_D = "Gemini.png"
                        xHoroscope = xGemini_D
                    End If
                    If RandomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_D = "Cancer.png"
                        xHoroscope = xCancer_D
                    End If
                    If RandomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_D = "Leo.png"
                        xHoroscope = xLeo_D
                    End If
                    If RandomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_D = "Virgo.png"
                        xHoroscope = xVirgo_D
                    End If
                    If RandomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_D = "Libra.png"
                        xHoroscope = xLibra_D
                    End If
                    If RandomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_D = "Scorpio.png"
                        xHoroscope = xScorpio_D
                    End If
                    If RandomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_D = "Sagittarius.png"
                        xHoroscope = xSagittarius_D
                    End If
                    If RandomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_D = "Capricorn.png"
                        xHoroscope = xCapricorn_D
                    End If
                    If RandomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_D = "Aquarius.png"
                        xHoroscope = xAquarius_D
                    End If
                    If RandomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_D = "Pisces.png"
                        xHoroscope = xPisces_D
                    End If
                    ' For example, RandomNumber 11 gives "Pisces", xPisces_D and xMapPath &
                    ' "\Manager\WxIcons\Pisces.png".
                    xStarSign_D = xMapPath & "\Manager\WxIcons\" & xStarSign_D
                    Dim xTodayDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' Stop, load, set variables, then Play, in the same order and for the same
                    ' reason as Panel C.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFILE
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash4.SetVariable("Horoscope", xHoroscope)
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    AxShockwaveFlash4.Play()
                Else
                    ' Overwrites xAdFileName4 with the fixed all-signs movie, just as Panel C does
                    ' with its own field.
                    xAdFileName4 = "12_Product_1001_Astrology_Purple_FU.swf"
                    xFILE = xMapPath & "\Manager\Flash\" & xAdFileName4
                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFILE

                    ' xPageTitle is shared with Panel C, so on this branch the title passed may be
                    ' the one Panel C last set.
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("ForDate", xForDate)
                    ' The line order runs Aries to Pisces, the same as the random index order.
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
                xFunctionName = "DSP2B_Horoscope4_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' Logged on every path, like Panel C. Because xCampaignName is shared, a failed or empty
        ' read here logs whatever name that field holds, possibly one set by Panel C.
        EnterDisplayLog(xCampaignName, xDuration)
    End Sub

#End Region

End Class
