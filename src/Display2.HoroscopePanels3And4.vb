' Shows a horoscope in Flash panel 3 or panel 4 of the Display2 form. Each routine first sizes its
' Flash control. It then reads the current campaign row by xCampaignID into form-level fields.
' When the panel's ad type is Horoscope, it loads a Flash movie and pushes text into it, either
' for one randomly chosen sign or for all twelve signs at once. Both routines finish by writing a
' display log entry and arming DisplayTimer for the campaign duration plus one second. Panel 3
' uses the _C and 3-suffixed fields and panel 4 the _D and 4-suffixed ones, while xPageTitle, the
' campaign fields and DisplayTimer are shared by both.
Imports System.Data.SqlClient

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares and starts panel 3. Query errors and Flash errors are caught and logged separately,
    ''' and the method then still logs the display and arms the timer. A failed query therefore
    ''' leaves the campaign fields with whatever values they held before.
    ''' </summary>
    Private Sub ShowHoroscope3()
        AxShockwaveFlash3.Show()

        ' In fill mode, docking sizes the control to its parent. Otherwise the dock is cleared
        ' first so that the explicit panel C size and the top-left origin below take effect.
        If xDisplayFill = True Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New System.Drawing.Point(0, 0)
        End If

        ' A new connection is built on each call from the application setting. It is not opened
        ' explicitly because SqlDataAdapter.Fill opens a closed connection and closes it again
        ' when done.
        Dim xConnCampViewString As String = My.Settings.ixsaVexConnectionString
        Dim xConnCampView As New System.Data.SqlClient.SqlConnection(xConnCampViewString)
        Try
            ' Parameterised on CampaignID, with the ID passed as a string parameter. Only the
            ' first returned row is read below.
            Dim xSQL As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim xAdapter As New System.Data.SqlClient.SqlDataAdapter(xSQL, xConnCampView)
            xAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim xDataSet As New System.Data.DataSet
            xAdapter.Fill(xDataSet, "daCampaignView")
            ' Zero rows leaves every campaign field untouched, so values from an earlier campaign
            ' remain in effect.
            Dim xRowCount As Integer = xDataSet.Tables("daCampaignView").Rows.Count
            If xRowCount > 0 Then
                ' Each nullable column is copied into a form-level field, with DBNull mapped to a
                ' default: empty text for most, #000000 for the background colour, EN for the
                ' language and Random for the horoscope type.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName"))
                End If
                ' Both xCampaignName above and xAdName here come from the AdName column.
                ' xCampaignName is the one passed to the display log at the end of the method.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("MediaType"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("Template"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("Layout"))
                End If
                ' Falls back to black when unset. The string is later handed unchanged to the
                ' Flash control's BGColor.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) = True Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Language3")) = True Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("Language3"))
                End If
                ' Any stored value other than Random selects the twelve-line layout further down.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")) = True Then
                    xHoroscopeType3 = "Random"
                Else
                    xHoroscopeType3 = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("HoroscopeType3"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("Audio3"))
                End If
                ' Only names longer than three characters are turned into a full path under
                ' Manager\Audio. For example, abc.mp3 gets the xMapPath\Manager\Audio\ prefix,
                ' while an empty value from DBNull stays empty and is still sent to the movie as
                ' Audio1.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3
            End If
            ' Close is also called in the Catch, so the connection is released on both paths.
            ' Closing an already closed connection has no effect.
            xConnCampView.Close()
        Catch myerror As System.Exception
            xConnCampView.Close()
            Console.WriteLine(myerror.Message)
            ' This tag separates a query failure from a Flash failure, which is tagged _2 below.
            ' Both are passed to Main.UpdateStatusLog.
            xFunctionName = "DSP_Horoscope3_1"
            xValue = "Error: " & myerror.Message
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' xAdType3 is set outside this method. For any other value the Flash control is shown but
        ' gets no new movie, and the log and timer steps still run.
        If xAdType3 = "Horoscope" Then
            ' Runs before any of the twelve _C sign fields are read in either branch below.
            GetHoroscope_C()
            Try
                Dim xFilePath As String
                ' In the random layout the movie path comes from xAdFileName3, not from the
                ' AdFileName column read above.
                xFilePath = xMapPath & "\Manager\Flash\" & xAdFileName3
                AxShockwaveFlash3.BGColor = xPanelC_BGColor
                If xHoroscopeType3 = "Random" Then
                    Dim xHoroscope As String = ""
                    Dim xRandomNumber As Integer

                    ' Random.Next(0, 12) excludes its upper bound, so the result is 0 through 11
                    ' and exactly one of the twelve If blocks below matches. For example, 4
                    ' selects Leo, Leo.png and xLeo_C.
                    Dim xNumGen As New Random
                    xRandomNumber = xNumGen.Next(0, 12)
                    If xRandomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_C = "Aries.png"
                        xHoroscope = xAries_C
                    End If
                    If xRandomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_C = "Taurus.png"
                        xHoroscope = xTaurus_C
                    End If
                    If xRandomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_C = "Gemini.png"
                        xHoroscope = xGemini_C
                    End If
                    If xRandomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_C = "Cancer.png"
                        xHoroscope = xCancer_C
                    End If
                    If xRandomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_C = "Leo.png"
                        xHoroscope = xLeo_C
                    End If
                    If xRandomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_C = "Virgo.png"
                        xHoroscope = xVirgo_C
                    End If
                    If xRandomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_C = "Libra.png"
                        xHoroscope = xLibra_C
                    End If
                    If xRandomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_C = "Scorpio.png"
                        xHoroscope = xScorpio_C
                    End If
                    If xRandomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_C = "Sagittarius.png"
                        xHoroscope = xSagittarius_C
                    End If
                    If xRandomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_C = "Capricorn.png"
                        xHoroscope = xCapricorn_C
                    End If
                    If xRandomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_C = "Aquarius.png"
                        xHoroscope = xAquarius_C
                    End If
                    If xRandomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_C = "Pisces.png"
                        xHoroscope = xPisces_C
                    End If
                    ' The bare icon file name picked above becomes a full path under
                    ' Manager\WxIcons before it is passed to the movie.
                    xStarSign_C = xMapPath & "\Manager\WxIcons\" & xStarSign_C
                    Dim xTodayDate As String
                    ' Takes only the date part and formats it as a long date in the current
                    ' culture's format.
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)
                    ' The player is stopped before the new movie is assigned. The variables are
                    ' set after Movie so that they go to the newly loaded movie, and Play starts
                    ' it with those values.
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xFilePath
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    AxShockwaveFlash3.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash3.SetVariable("Horoscope", xHoroscope)
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)
                    AxShockwaveFlash3.Play()
                Else
                    ' The all-signs layout always uses this fixed movie and overwrites
                    ' xAdFileName3 with it, so the field keeps this name after the call.
                    xAdFileName3 = "12_Product_1001_Astrology_Purple_FU.swf"
                    xFilePath = xMapPath & "\Manager\Flash\" & xAdFileName3
                    ' Same long-date text as the random branch, but passed under ForDate instead
                    ' of TodayDate.
                    Dim xAfterToday As String = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xFilePath
                    ' PageTitle and StarSign are sent as the fields currently hold them, because
                    ' this branch does not choose a sign.
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    AxShockwaveFlash3.SetVariable("ForDate", xAfterToday)
                    'Line 1
                    AxShockwaveFlash3.SetVariable("Line1", xAries_C)
                    'Line 2
                    AxShockwaveFlash3.SetVariable("Line2", xTaurus_C)
                    'Line 3
                    AxShockwaveFlash3.SetVariable("Line3", xGemini_C)
                    'Line 4
                    AxShockwaveFlash3.SetVariable("Line4", xCancer_C)
                    'Line 5
                    AxShockwaveFlash3.SetVariable("Line5", xLeo_C)
                    'Line 6
                    AxShockwaveFlash3.SetVariable("Line6", xVirgo_C)
                    'Line 7
                    AxShockwaveFlash3.SetVariable("Line7", xLibra_C)
                    'Line 8
                    AxShockwaveFlash3.SetVariable("Line8", xScorpio_C)
                    'Line 9
                    AxShockwaveFlash3.SetVariable("Line9", xSagittarius_C)
                    'Line 10
                    AxShockwaveFlash3.SetVariable("Line10", xCapricorn_C)
                    'Line 11
                    AxShockwaveFlash3.SetVariable("Line11", xAquarius_C)
                    'Line 12
                    AxShockwaveFlash3.SetVariable("Line12", xPisces_C)

                    ' The twelve sign texts above go to Line1 through Line12 in zodiac order,
                    ' Aries first and Pisces last. The same audio path as in the random layout
                    ' follows.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)

                    AxShockwaveFlash3.Play()
                End If
            Catch myerror As System.Exception
                Console.WriteLine(myerror.Message)
                ' Tagged _2 so that a failure while loading or feeding the movie can be told apart
                ' from the query failure above. The display log and timer still run afterwards.
                xFunctionName = "DSP_Horoscope3_2"
                xValue = "Error: " & myerror.Message
                My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' Logged once per call with the campaign name and the duration as text, whether or not the
        ' horoscope content loaded.
        EnterDisplayLog(xCampaignName, CStr(xDuration))

        ' Interval is in milliseconds, with one second added to the campaign duration. For
        ' example, an xDuration of 15 gives (15 + 1) * 1000 = 16000 ms.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' Enabling the timer starts the countdown. This routine and ShowHoroscope4 both set
        ' DisplayTimer, so the interval from whichever ran last is the one in effect.
        DisplayTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirror of ShowHoroscope3 for panel 4. It reads PanelD_BGColor, Language4, HoroscopeType4 and
    ''' Audio4, fills the _D sign fields via GetHoroscope_D and drives AxShockwaveFlash4. The shared
    ''' campaign fields and xPageTitle are overwritten just as the panel 3 routine does.
    ''' </summary>
    Private Sub ShowHoroscope4()
        AxShockwaveFlash4.Show()

        If xDisplayFill = True Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            ' Uses the panel D dimensions and places the control at the top-left origin.
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New System.Drawing.Point(0, 0)
        End If

        Dim xConnCampViewString As String = My.Settings.ixsaVexConnectionString
        Dim xConnCampView As New System.Data.SqlClient.SqlConnection(xConnCampViewString)
        Try
            Dim xSQL As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim xAdapter As New System.Data.SqlClient.SqlDataAdapter(xSQL, xConnCampView)
            xAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim xDataSet As New System.Data.DataSet
            ' Fill opens and closes the connection itself. Only row 0 is read, and an empty result
            ' leaves the fields from any earlier campaign in place.
            xAdapter.Fill(xDataSet, "daCampaignView")
            Dim xRowCount As Integer = xDataSet.Tables("daCampaignView").Rows.Count
            If xRowCount > 0 Then
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("MediaType"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("Template"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("Layout"))
                End If
                ' Panel D keeps its own background colour field, which defaults to black when the
                ' column is null.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) = True Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Language4")) = True Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("Language4"))
                End If
                ' A null type falls back to Random, and any other stored text selects the
                ' twelve-line layout.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")) = True Then
                    xHoroscopeType4 = "Random"
                Else
                    xHoroscopeType4 = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("HoroscopeType4"))
                End If
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = CStr(xDataSet.Tables("daCampaignView").Rows(0).Item("Audio4"))
                End If
                ' Same rule as panel 3: names over three characters get the Manager\Audio prefix,
                ' and shorter or empty values pass through unchanged.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4
            End If
            xConnCampView.Close()
        Catch myerror As System.Exception
            xConnCampView.Close()
            Console.WriteLine(myerror.Message)
            ' Panel 4 tags end in 4_1 and 4_2, following the pattern of the panel 3 tags.
            xFunctionName = "DSP_Horoscope4_1"
            xValue = "Error: " & myerror.Message
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        If xAdType4 = "Horoscope" Then
            ' Must run before the _D sign fields are read in either branch below.
            GetHoroscope_D()
            Try
                Dim xFilePath As String
                xFilePath = xMapPath & "\Manager\Flash\" & xAdFileName4
                ' Set before the branch, so both layouts on this panel use the panel D colour.
                AxShockwaveFlash4.BGColor = xPanelD_BGColor
                If xHoroscopeType4 = "Random" Then
                    Dim xHoroscope As String = ""
                    Dim xRandomNumber As Integer

                    Dim xNumGen As New Random
                    ' Draws 0 to 11, one index per sign. For example, 11 selects Pisces with
                    ' Pisces.png and xPisces_D.
                    xRandomNumber = xNumGen.Next(0, 12)
                    If xRandomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_D = "Aries.png"
                        xHoroscope = xAries_D
                    End If
                    If xRandomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_D = "Taurus.png"
                        xHoroscope = xTaurus_D
                    End If
                    If xRandomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_D = "Gemini.png"
                        xHoroscope = xGemini_D
                    End If
                    If xRandomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_D = "Cancer.png"
                        xHoroscope = xCancer_D
                    End If
                    If xRandomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_D = "Leo.png"
                        xHoroscope = xLeo_D
                    End If
                    If xRandomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_D = "Virgo.png"
                        xHoroscope = xVirgo_D
                    End If
                    If xRandomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_D = "Libra.png"
                        xHoroscope = xLibra_D
                    End If
                    If xRandomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_D = "Scorpio.png"
                        xHoroscope = xScorpio_D
                    End If
                    If xRandomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_D = "Sagittarius.png"
                        xHoroscope = xSagittarius_D
                    End If
                    If xRandomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_D = "Capricorn.png"
                        xHoroscope = xCapricorn_D
                    End If
                    If xRandomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_D = "Aquarius.png"
                        xHoroscope = xAquarius_D
                    End If
                    If xRandomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_D = "Pisces.png"
                        xHoroscope = xPisces_D
                    End If
                    ' xStarSign_D keeps this full WxIcons path after the call, so a later
                    ' all-signs display on this panel sends that path as StarSign.
                    xStarSign_D = xMapPath & "\Manager\WxIcons\" & xStarSign_D
                    Dim xTodayDate As String
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)
                    ' Stop, Movie, the variables and Play follow the same order as on panel 3, so
                    ' the variables reach the newly loaded movie.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFilePath
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash4.SetVariable("Horoscope", xHoroscope)
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    AxShockwaveFlash4.Play()
                Else
                    ' Overwrites xAdFileName4 with the fixed all-signs movie, so the field no
                    ' longer holds its earlier value.
                    xAdFileName4 = "12_Product_1001_Astrology_Purple_FU.swf"
                    xFilePath = xMapPath & "\Manager\Flash\" & xAdFileName4
                    Dim xAfterToday As String = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFilePath
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("ForDate", xAfterToday)
                    'Line 1
                    AxShockwaveFlash4.SetVariable("Line1", xAries_D)
                    'Line 2
                    AxShockwaveFlash4.SetVariable("Line2", xTaurus_D)
                    'Line 3
                    AxShockwaveFlash4.SetVariable("Line3", xGemini_D)
                    'Line 4
                    AxShockwaveFlash4.SetVariable("Line4", xCancer_D)
                    'Line 5
                    AxShockwaveFlash4.SetVariable("Line5", xLeo_D)
                    'Line 6
                    AxShockwaveFlash4.SetVariable("Line6", xVirgo_D)
                    'Line 7
                    AxShockwaveFlash4.SetVariable("Line7", xLibra_D)
                    'Line 8
                    AxShockwaveFlash4.SetVariable("Line8", xScorpio_D)
                    'Line 9
                    AxShockwaveFlash4.SetVariable("Line9", xSagittarius_D)
                    'Line 10
                    AxShockwaveFlash4.SetVariable("Line10", xCapricorn_D)
                    'Line 11
                    AxShockwaveFlash4.SetVariable("Line11", xAquarius_D)
                    'Line 12
                    AxShockwaveFlash4.SetVariable("Line12", xPisces_D)

                    ' Line1 to Line12 carry the twelve _D sign texts from Aries to Pisces, and the
                    ' audio path follows under Audio1.
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)

                    AxShockwaveFlash4.Play()
                End If
            Catch myerror As System.Exception
                Console.WriteLine(myerror.Message)
                ' Logged under its own tag. The method still continues to the display log and the
                ' timer.
                xFunctionName = "DSP_Horoscope4_2"
                xValue = "Error: " & myerror.Message
                My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' xCampaignName comes from the AdName column when the query succeeded. Otherwise it keeps
        ' its previous value.
        EnterDisplayLog(xCampaignName, CStr(xDuration))

        ' The extra second always applies. For example, an xDuration of 0 still gives an interval
        ' of 1000 ms.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True
    End Sub

End Class
