' Two routines on the display form drive the Flash players for a horoscope campaign:
' ShowHoroscope1 drives AxShockwaveFlash1 for panel A, and ShowHoroscope2 drives AxShockwaveFlash2
' for panel B. Each one sizes its player and reads the Campaign row for xCampaignID into
' form-level fields, putting defaults in place of nulls. When the panel's ad type is "Horoscope",
' it calls the matching GetHoroscope routine and passes the movie either one randomly chosen sign
' or all twelve sign texts through SetVariable. Both write shared fields such as xAdFileName,
' xCampaignName and xPageTitle, so whichever runs later leaves its values there. Query and
' playback failures are caught separately and sent to the status log, and the display is logged
' either way.
Imports System.Data.SqlClient
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    '---------new parms----------
    '--------new parms-----------
    '--------horoscope parms-----------
    'Panel A
    'Panel B


    Private Sub ShowHoroscope1()
        ' Show runs unconditionally, so the player stays visible even when the query or the movie
        ' setup below fails.
        AxShockwaveFlash1.Show()
        '-----------------------------------------------------------------------------------------------
        If xDisplayFill = True Then
            ' Fill docking makes the player cover its whole container, so the panel size fields
            ' are not used in this case.
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            ' Docking has to be None, otherwise docking would override the Size and Location set
            ' next, which place the player at the container's top-left corner.
            AxShockwaveFlash1.Dock = DockStyle.None
            AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New Point(0, 0)
        End If

        '------------------------------------------------------------------------
        Dim xConnection As String = My.Settings.ixsaVexConnectionString
        ' The connection is not opened here. SqlDataAdapter.Fill opens a closed connection itself
        ' and closes it again, so the Close calls below only matter if it was somehow left open.
        Dim MyConnection As SqlConnection = New SqlConnection(xConnection)
        Try
            Dim daSQLCampaign As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim odaCampaign As SqlDataAdapter = New SqlDataAdapter(daSQLCampaign, MyConnection)
            ' The campaign ID goes in as a query parameter rather than as text joined into the
            ' SQL. CStr passes it as a string, and SQL Server converts that to the column's type
            ' when it compares.
            odaCampaign.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaign As DataSet = New DataSet()
            odaCampaign.Fill(dsCampaign, "daCampaignView")
            ' When no row matches, every campaign field keeps the value left by the previous call,
            ' and the rest of the method runs with those values.
            Dim xCampaignCount As Integer = dsCampaign.Tables("daCampaignView").Rows.Count
            If xCampaignCount > 0 Then
                ' Every column is tested with IsDBNull before it is assigned. A null becomes an
                ' empty string, or the default given for that column, so later joins and
                ' comparisons get a usable value.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsCampaign.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = dsCampaign.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                ' AdName fills both xCampaignName, which is the name EnterDisplayLog records, and
                ' xAdName.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsCampaign.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = dsCampaign.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = dsCampaign.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = dsCampaign.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                'new code
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = dsCampaign.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                'new code

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    ' A null background colour falls back to black. The value goes straight to the
                    ' player's BGColor property below.
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = dsCampaign.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If



                ' Language1 defaults to "EN" when the column is null.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("Language1")) Then
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = dsCampaign.Tables("daCampaignView").Rows(0).Item("Language1")
                End If


                ' A null HoroscopeType1 counts as "Random", so such campaigns take the single
                ' random sign path. Any other stored value takes the all-twelve path.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("HoroscopeType1")) Then
                    xHoroscopeType1 = "Random"
                Else
                    xHoroscopeType1 = dsCampaign.Tables("daCampaignView").Rows(0).Item("HoroscopeType1")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("Audio1")) Then
                    xAudio1 = ""
                Else
                    xAudio1 = dsCampaign.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If
                ' The folder prefix is added only to a name longer than three characters. For
                ' example, xMapPath "C:\Ads" with Audio1 "chime.mp3" gives
                ' "C:\Ads\Manager\Audio\chime.mp3", and an empty Audio1 stays empty.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

                '----------------------------------------------------------------------
            End If
            ' Closing here covers the success path, whether or not a row was found.
            MyConnection.Close()
        Catch ex As Exception
            ' The error path also closes the connection and logs under tag DSP2B_Horoscope1_1.
            ' Execution then falls through to the Select with whatever field values were already
            ' set, so a failed query does not stop the display.
            MyConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2B_Horoscope1_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Only the ad type "Horoscope" builds a movie. Any other xAdType skips straight to logging
        ' and advancing the rotation.
        Select Case xAdType
            Case "Horoscope"


                ' GetHoroscope_A runs before any movie is built, because both branches below read
                ' the twelve sign fields ending in _A and need them current by then.
                GetHoroscope_A()
                Try
                    ' The movie path joins the application folder, the Flash folder and the
                    ' campaign's AdFileName. For example, xMapPath "C:\Ads" with "sign.swf" gives
                    ' "C:\Ads\Manager\Flash\sign.swf". The non-Random branch replaces this path.
                    Dim xAdFileAddress As String = xMapPath & "\Manager\Flash\" & xAdFileName
                    AxShockwaveFlash1.BGColor = xPanelA_BGColor

                    ' The comparison is case-sensitive, so only the exact text "Random" picks one
                    ' sign.
                    If xHoroscopeType1 = "Random" Then
                        Dim xHoroscope As String = ""
                        Dim xNumber As Integer
                        Dim NumGen As New Random
                        ' Next(0, 12) excludes its upper bound, so xNumber is 0 to 11 and exactly
                        ' one of the twelve If blocks below matches. The blocks run from Aries to
                        ' Pisces, the same order as Line1 to Line12 in the other branch. For
                        ' example, 4 selects "Leo", "Leo.png" and xLeo_A.
                        xNumber = NumGen.Next(0, 12)
                        If xNumber = 0 Then
                            xPageTitle = "Aries"
                            xStarSign_A = "Aries.png"
                            xHoroscope = xAries_A
                        End If
                        If xNumber = 1 Then
                            xPageTitle = "Taurus"
                            xStarSign_A = "Taurus.png"
                            xHoroscope = xTaurus_A
                        End If
                        If xNumber = 2 Then
                            xPageTitle = "Gemini"
                            xStarSign_A = "Gemini.png"
                            xHoroscope = xGemini_A
                        End If
                        If xNumber = 3 Then
                            xPageTitle = "Cancer"
                            xStarSign_A = "Cancer.png"
                            xHoroscope = xCancer_A
                        End If
                        If xNumber = 4 Then
                            xPageTitle = "Leo"
                            xStarSign_A = "Leo.png"
                            xHoroscope = xLeo_A
                        End If
                        If xNumber = 5 Then
                            xPageTitle = "Virgo"
                            xStarSign_A = "Virgo.png"
                            xHoroscope = xVirgo_A
                        End If
                        If xNumber = 6 Then
                            xPageTitle = "Libra"
                            xStarSign_A = "Libra.png"
                            xHoroscope = xLibra_A
                        End If
                        If xNumber = 7 Then
                            xPageTitle = "Scorpio"
                            xStarSign_A = "Scorpio.png"
                            xHoroscope = xScorpio_A
                        End If
                        If xNumber = 8 Then
                            xPageTitle = "Sagittarius"
                            xStarSign_A = "Sagittarius.png"
                            xHoroscope = xSagittarius_A
                        End If
                        If xNumber = 9 Then
                            xPageTitle = "Capricorn"
                            xStarSign_A = "Capricorn.png"
                            xHoroscope = xCapricorn_A
                        End If
                        If xNumber = 10 Then
                            xPageTitle = "Aquarius"
                            xStarSign_A = "Aquarius.png"
                            xHoroscope = xAquarius_A
                        End If
                        If xNumber = 11 Then
                            xPageTitle = "Pisces"
                            xStarSign_A = "Pisces.png"
                            xHoroscope = xPisces_A
                        End If
                        ' The icon file name becomes a full path only after the pick. For example,
                        ' "Leo.png" becomes xMapPath & "\Manager\WxIcons\Leo.png".
                        xStarSign_A = xMapPath & "\Manager\WxIcons\" & xStarSign_A
                        ' The date passed is today's date in the current culture's long date
                        ' format, with no time part.
                        Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                        ' The player is stopped before its Movie changes. The variables are set
                        ' after the new movie is assigned, then Play starts it. This movie reads
                        ' PageTitle, StarSign, TodayDate, Horoscope and Audio1.
                        AxShockwaveFlash1.Stop()
                        AxShockwaveFlash1.Movie = xAdFileAddress
                        AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                        AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                        AxShockwaveFlash1.SetVariable("TodayDate", xForDate)
                        AxShockwaveFlash1.SetVariable("Horoscope", xHoroscope)
                        AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                        AxShockwaveFlash1.Play()

                    Else


                        ' Non-Random campaigns ignore the stored AdFileName and always load this
                        ' fixed movie. It receives all twelve sign texts instead of one.
                        xAdFileName = "12_Product_1001_Astrology_Purple_FU.swf"
                        xAdFileAddress = xMapPath & "\Manager\Flash\" & xAdFileName
                        Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)


                        AxShockwaveFlash1.Stop()
                        AxShockwaveFlash1.Movie = xAdFileAddress
                        ' This branch does not set PageTitle and StarSign, so the movie receives
                        ' whatever xPageTitle and xStarSign_A already hold from earlier calls.
                        AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                        AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                        ' This movie reads the date under ForDate, while the random movie reads it
                        ' under TodayDate.
                        AxShockwaveFlash1.SetVariable("ForDate", xForDate)
                        ' Line1 to Line12 carry the sign texts in zodiac order, from Aries to
                        ' Pisces.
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
                        AxShockwaveFlash1.Play() 'play flash
                    End If
                Catch ex As Exception
                    ' Flash failures are logged under their own tag, DSP2B_Horoscope1_2, which
                    ' keeps them apart from query failures. Logging and advancing below still run.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP2B_Horoscope1_2"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try


        End Select

        ' The display is logged with the campaign name and duration whether or not the movie was
        ' set up.
        EnterDisplayLog(xCampaignName, xDuration)

        ' These three steps follow the log entry and belong only to panel A. ShowHoroscope2 ends
        ' right after its own log entry.
        ResetAdSpread()
        MoveNext()

        FadeIn()
    End Sub
    ''' <summary>
    ''' Panel B counterpart of ShowHoroscope1. It uses AxShockwaveFlash2, the panel B size and
    ''' colour fields, Language2, HoroscopeType2, Audio2, xAdType2 and GetHoroscope_B. It logs the
    ''' display but does not reset the spread, advance or fade.
    ''' </summary>
    Private Sub ShowHoroscope2()
        AxShockwaveFlash2.Show()
        '-----------------------------------------------------------------------------------------------
        If xDisplayFill = True Then
            ' As for panel A, Fill docking means the panel B size fields are not used.
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = DockStyle.None
            ' Panel B gets its own width and height, again at the container's top-left corner.
            AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New Point(0, 0)
        End If

        '------------------------------------------------------------------------
        Dim xConnection As String = My.Settings.ixsaVexConnectionString
        ' Each call builds its own connection, the same way ShowHoroscope1 does.
        Dim MyConnection As SqlConnection = New SqlConnection(xConnection)
        Try
            Dim daSQLCampaign As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim odaCampaign As SqlDataAdapter = New SqlDataAdapter(daSQLCampaign, MyConnection)
            odaCampaign.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaign As DataSet = New DataSet()
            odaCampaign.Fill(dsCampaign, "daCampaignView")
            Dim xCampaignCount As Integer = dsCampaign.Tables("daCampaignView").Rows.Count
            ' An empty result leaves all campaign fields as they were, including xCampaignName,
            ' which is logged at the end.
            If xCampaignCount > 0 Then
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsCampaign.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = dsCampaign.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    ' The campaign name written here replaces the one panel A stored, because both
                    ' panels share xCampaignName.
                    xCampaignName = dsCampaign.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = dsCampaign.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = dsCampaign.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = dsCampaign.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                'new code
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = dsCampaign.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                'new code


                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")) Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = dsCampaign.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")
                End If



                ' Language2 defaults to "EN" when the column is null.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("Language2")) Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = dsCampaign.Tables("daCampaignView").Rows(0).Item("Language2")
                End If

                ' A null HoroscopeType2 counts as "Random", the same as for panel A.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("HoroscopeType2")) Then
                    xHoroscopeType2 = "Random"
                Else
                    xHoroscopeType2 = dsCampaign.Tables("daCampaignView").Rows(0).Item("HoroscopeType2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0).Item("Audio2")) Then
                    xAudio2 = ""
                Else
                    xAudio2 = dsCampaign.Tables("daCampaignView").Rows(0).Item("Audio2")
                End If
                ' The Audio1 prefix rule applies here too: names of three characters or fewer,
                ' including an empty one, are left unchanged.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2

                '----------------------------------------------------------------------
            End If
            MyConnection.Close()
        Catch ex As Exception
            MyConnection.Close()
            Console.WriteLine(ex.Message)
            ' The query failure tag differs from panel A's, so the status log shows which panel
            ' failed.
            xFunctionName = "DSP2B_Horoscope2_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' Panel B chooses its content from xAdType2, independently of panel A's xAdType.
        Select Case xAdType2
            Case "Horoscope"
                ' GetHoroscope_B must supply the twelve sign fields ending in _B that both
                ' branches read.
                GetHoroscope_B()
                Try
                    Dim xAdFileAddress As String = xMapPath & "\Manager\Flash\" & xAdFileName2
                    ' The colour can be the black default set above, or a value from an earlier
                    ' call if no row was found.
                    AxShockwaveFlash2.BGColor = xPanelB_BGColor
                    If xHoroscopeType2 = "Random" Then
                        Dim xHoroscope As String = ""
                        Dim xNumber As Integer
                        Dim NumGen As New Random
                        ' The pick works as for panel A, but xPageTitle is shared, so the sign
                        ' chosen here overwrites the title panel A last set.
                        xNumber = NumGen.Next(0, 12)
                        If xNumber = 0 Then
                            xPageTitle = "Aries"
                            xStarSign_B = "Aries.png"
                            xHoroscope = xAries_B
                        End If
                        If xNumber = 1 Then
                            xPageTitle = "Taurus"
                            xStarSign_B = "Taurus.png"
                            xHoroscope = xTaurus_B
                        End If
                        If xNumber = 2 Then
                            xPageTitle = "Gemini"
                            xStarSign_B = "Gemini.png"
                            xHoroscope = xGemini_B
                        End If
                        If xNumber = 3 Then
                            xPageTitle = "Cancer"
                            xStarSign_B = "Cancer.png"
                            xHoroscope = xCancer_B
                        End If
                        If xNumber = 4 Then
                            xPageTitle = "Leo"
                            xStarSign_B = "Leo.png"
                            xHoroscope = xLeo_B
                        End If
                        If xNumber = 5 Then
                            xPageTitle = "Virgo"
                            xStarSign_B = "Virgo.png"
                            xHoroscope = xVirgo_B
                        End If
                        If xNumber = 6 Then
                            xPageTitle = "Libra"
                            xStarSign_B = "Libra.png"
                            xHoroscope = xLibra_B
                        End If
                        If xNumber = 7 Then
                            xPageTitle = "Scorpio"
                            xStarSign_B = "Scorpio.png"
                            xHoroscope = xScorpio_B
                        End If
                        If xNumber = 8 Then
                            xPageTitle = "Sagittarius"
                            xStarSign_B = "Sagittarius.png"
                            xHoroscope = xSagittarius_B
                        End If
                        If xNumber = 9 Then
                            xPageTitle = "Capricorn"
                            xStarSign_B = "Capricorn.png"
                            xHoroscope = xCapricorn_B
                        End If
                        If xNumber = 10 Then
                            xPageTitle = "Aquarius"
                            xStarSign_B = "Aquarius.png"
                            xHoroscope = xAquarius_B
                        End If
                        If xNumber = 11 Then
                            xPageTitle = "Pisces"
                            xStarSign_B = "Pisces.png"
                            xHoroscope = xPisces_B
                        End If
                        ' The icon is resolved to the same WxIcons folder that panel A uses.
                        xStarSign_B = xMapPath & "\Manager\WxIcons\" & xStarSign_B
                        Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                        AxShockwaveFlash2.Stop()
                        AxShockwaveFlash2.Movie = xAdFileAddress
                        AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                        AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                        AxShockwaveFlash2.SetVariable("TodayDate", xForDate)
                        AxShockwaveFlash2.SetVariable("Horoscope", xHoroscope)
                        ' Panel B's audio path goes under the variable name Audio1, the name the
                        ' movie reads on both panels.
                        AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                        AxShockwaveFlash2.Play()

                    Else


                        ' The fixed movie name is stored in xAdFileName2 and then joined to the
                        ' Flash folder path.
                        xAdFileName2 = "12_Product_1001_Astrology_Purple_FU.swf"
                        xAdFileAddress = xMapPath & "\Manager\Flash\" & xAdFileName2
                        Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)


                        AxShockwaveFlash2.Stop()
                        AxShockwaveFlash2.Movie = xAdFileAddress
                        ' As in panel A's fixed branch, PageTitle and StarSign carry whatever
                        ' values the shared title field and xStarSign_B already hold.
                        AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                        AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                        AxShockwaveFlash2.SetVariable("ForDate", xForDate)
                        ' The _B sign texts go to Line1 through Line12 in the same Aries to Pisces
                        ' order as panel A.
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
                        AxShockwaveFlash2.Play() 'play flash
                    End If
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    ' Panel B's playback failures are logged under their own tag.
                    xFunctionName = "DSP2B_Horoscope2_2"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try

        End Select

        ' Logging is the last step here. Nothing is reset or advanced, and there is no fade.
        EnterDisplayLog(xCampaignName, xDuration)

        '----------------------------------------------------------------------
    End Sub

End Class
